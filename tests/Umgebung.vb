Imports BelriLin

' Windows Forms and Mono's printer list are not safe to use from parallel tests.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A fresh data folder (My.Settings.OrdnerStamm) and the program's language, for each test that touches the program's files.</summary>
Module Umgebung

    Function NeuerStammordner(Optional ByVal kundennummer As String = "100234") As String
        Dim ordner = Path.Combine(Path.GetTempPath(), "belrilin-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        BelriLin.My.MySettings.Default.OrdnerStamm = ordner
        common.BELSAROKundennummer = kundennummer
        languageModule.spracheEinstellen(BelriLin.My.MySettings.Default.EingestellteSprache)
        Return ordner
    End Function

End Module
