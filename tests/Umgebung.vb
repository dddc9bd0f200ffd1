Imports BelriLin

' Windows Forms and Mono's printer list are not safe to use from parallel tests.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A fresh data folder for each test that touches the program's files (My.Settings.OrdnerStamm).</summary>
Module Umgebung

    Function NeuerStammordner(Optional ByVal kundennummer As String = "100234") As String
        Dim ordner = Path.Combine(Path.GetTempPath(), "belrilin-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        BelriLin.My.MySettings.Default.OrdnerStamm = ordner
        common.BELSAROKundennummer = kundennummer
        Return ordner
    End Function

End Module
