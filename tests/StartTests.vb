Imports System.Reflection
Imports System.Windows.Forms
Imports BelriLin

''' <summary>The start: Startform as the main window, and every screen with its resources.</summary>
Public Class StartTests

    <Fact>
    Public Sub StartOnEmptyDataFolderLeavesWindowDisabledWithoutAccount()
        ' An empty customer number means no account is chosen at start.
        NeuerStammordner("")
        Using form As New Startform
            form.Show()
            Assert.Equal(languageModule.lang_messages_KeinBenutzerGewaehlt, form.LaberZugang.Text)
            ' Guards the equality above, which two empty strings would also pass.
            Assert.NotEqual("", languageModule.lang_messages_KeinBenutzerGewaehlt)
            ' With no account, the input group and the second toolbar stay disabled.
            Assert.False(form.GroupBox1.Enabled)
            Assert.False(form.ToolStrip2.Enabled)
            Assert.StartsWith(languageModule.lang_startform_titel, form.Text)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EveryFormCanBeCreated()
        NeuerStammordner()
        ' Every non-abstract Form type in the program's assembly, and the count over 35 makes the
        ' test fail if reflection finds far fewer forms.
        Dim formen = GetType(Startform).Assembly.GetTypes().Where(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract).ToList()
        Assert.True(formen.Count > 35, formen.Count.ToString())
        For Each t In formen
            ' Forms that take an article, a list or texts get a plain one of each.
            Dim konstruktor = t.GetConstructors().OrderBy(Function(k) k.GetParameters().Length).First()
            ' An Artikel parameter gets a sample article and a String gets "", and any other type
            ' is built by Activator.CreateInstance, which needs a parameterless constructor for
            ' reference types.
            Dim argumente = konstruktor.GetParameters().Select(Function(p) If(p.ParameterType Is GetType(Artikel), New Artikel("1000100001", "Schraube"), If(p.ParameterType Is GetType(String), "", Activator.CreateInstance(p.ParameterType)))).ToArray()
            Dim f = CType(konstruktor.Invoke(argumente), Form)
            ' The forms are disposed without being shown, so only construction is exercised.
            f.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub AnUnreadableCatalogueIsReportedAndNotWrittenOverOnExit()
        Dim datei = Path.Combine(NeuerStammordner(), "db.xml")
        ' The Artikel element and the root are never closed, so reading this catalogue fails.
        File.WriteAllText(datei, "<?xml version=""1.0"" standalone=""yes""?><dsLorvinixDB xmlns=""http://tempuri.org/dsLorvinixDB.xsd""><Artikel><ID>-1</ID>")
        Using form As New Startform
            form.HauptDBFileInfo = New FileInfo(datei)
            ' Exactly one message box must report the failed load.
            Assert.Single(Meldungen(Sub() form.ArtikeldatenbankLaden()))
            ' Calls the private closing handler directly as a user close, since the form was never
            ' shown.
            GetType(Startform).GetMethod("Startform_FormClosing", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {form, New FormClosingEventArgs(CloseReason.UserClosing, False)})
        End Using
        ' The file still ends with the broken text, so closing did not write the catalogue over
        ' it.
        Assert.EndsWith("<ID>-1</ID>", File.ReadAllText(datei))
    End Sub

    <Fact>
    Public Sub ArticlesAddedToTheCatalogueStayWhenTheAccountIsChosenAgain()
        Dim konto = Directory.CreateDirectory(Path.Combine(NeuerStammordner(), "100234"))
        ' An empty catalogue in the account folder 100234, the customer number NeuerStammordner
        ' sets by default.
        File.WriteAllText(Path.Combine(konto.FullName, "db.xml"), "<dsLorvinixDB xmlns=""http://tempuri.org/dsLorvinixDB.xsd"" />")
        Using form As New Startform
            form.Show()
            form.ArtikelInDatenbankHinzufuegen(New Artikel("1000100001", "Schraube"))
            ' Runs the private start settings again, which chooses the account anew, and the added
            ' article must still be the single one in the catalogue.
            GetType(Startform).GetMethod("starteinstellungen", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)
            Assert.Equal(1, form.DsLorvinixDB1.Artikel.Count)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SettingsSavedOnExitKeepTheirDefaults()
        ' The next start reads its folders from the saved settings: an empty OrdnerSettings loses the accounts, an empty OrdnerFertigung deletes the customer folder.
        Dim einstellungen = BelriLin.My.MySettings.Default
        Dim vorher = einstellungen.BreiteVomSplitter
        Try
            ' Adding 17 gives a value that differs from the saved one, so the Save and Reload
            ' round trip is visible.
            einstellungen.BreiteVomSplitter = vorher + 17
            einstellungen.Save()
            einstellungen.Reload()
            Assert.Equal(vorher + 17, einstellungen.BreiteVomSplitter)
            ' OrdnerSettings must keep its default "\settings" after the round trip.
            Assert.Equal("\settings", einstellungen.OrdnerSettings)
        Finally
            ' Restores and saves the old width so later runs start from the value found before.
            einstellungen.BreiteVomSplitter = vorher
            einstellungen.Save()
        End Try
    End Sub

End Class
