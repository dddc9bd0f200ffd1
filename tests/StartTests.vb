Imports System.Reflection
Imports System.Windows.Forms
Imports BelriLin

''' <summary>The start: Startform as the main window, and every screen with its resources.</summary>
Public Class StartTests

    <Fact>
    Public Sub StartOnEmptyDataFolderLeavesWindowDisabledWithoutAccount()
        NeuerStammordner("")
        Using form As New Startform
            form.Show()
            Assert.Equal(languageModule.lang_messages_KeinBenutzerGewaehlt, form.LaberZugang.Text)
            Assert.NotEqual("", languageModule.lang_messages_KeinBenutzerGewaehlt)
            Assert.False(form.GroupBox1.Enabled)
            Assert.False(form.ToolStrip2.Enabled)
            Assert.StartsWith(languageModule.lang_startform_titel, form.Text)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EveryFormCanBeCreated()
        NeuerStammordner()
        Dim formen = GetType(Startform).Assembly.GetTypes().Where(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing).ToList()
        Assert.True(formen.Count > 25, formen.Count.ToString())
        For Each t In formen
            Dim f = CType(Activator.CreateInstance(t), Form)
            f.Dispose()
        Next
    End Sub

End Class
