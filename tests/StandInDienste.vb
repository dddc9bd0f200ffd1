Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Starts the web-service stand-in (stubs/StubHost) on 127.0.0.1:8780 for the tests of the
''' collection "Dienste", with a fresh folder for what it stores, and gives My.Settings the
''' application settings of stubs/BelriLin.exe.config, so the program's proxies reach it.
''' </summary>
Public Class StandInDienste
    Implements IDisposable

    Private ReadOnly _host As Process
    Public ReadOnly Zustand As String = Path.Combine(Path.GetTempPath(), "belrilin-stub-test-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Dim wurzel = Umgebung.Wurzel()
        Dim start As New ProcessStartInfo("mono", "stubs/site/bin/StubHost.exe 8780 stubs/site") With {.WorkingDirectory = wurzel, .UseShellExecute = False, .RedirectStandardOutput = True}
        start.EnvironmentVariables("BELRILIN_STUB_STATE") = Zustand
        _host = Process.Start(start)
        Dim zeile = _host.StandardOutput.ReadLineAsync()
        If Not zeile.Wait(60000) OrElse zeile.Result <> "ready" Then Throw New InvalidOperationException("stand-in host did not start")
        For Each einstellung In XDocument.Load(Path.Combine(wurzel, "stubs", "BelriLin.exe.config")).Descendants("applicationSettings").Descendants("setting")
            BelriLin.My.MySettings.Default(einstellung.@name) = einstellung.<value>.Value
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _host.Kill()
        _host.WaitForExit()
    End Sub

End Class

<CollectionDefinition("Dienste")>
Public Class DiensteSammlung
    Implements ICollectionFixture(Of StandInDienste)
End Class

Module Meldungsfenster

    ''' <summary>Runs aktion, closes each message box it shows and returns their texts.</summary>
    Function Meldungen(ByVal aktion As Action) As List(Of String)
        Dim texte As New List(Of String)
        Dim uhr As New Timer With {.Interval = 100}
        AddHandler uhr.Tick, Sub()
                                 For Each fenster In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                     texte.Add(CStr(fenster.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fenster)))
                                     fenster.Close()
                                 Next
                             End Sub
        uhr.Start()
        Try
            aktion()
        Finally
            uhr.Dispose()
        End Try
        Return texte
    End Function

End Module
