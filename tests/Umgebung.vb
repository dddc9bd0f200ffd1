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

    ''' <summary>The program's main window, the default instance that OrderFunktionen and the forms use.</summary>
    ReadOnly Property Hauptfenster As Startform
        Get
            Return BelriLin.My.MyProject.Forms.Startform
        End Get
    End Property

    ''' <summary>Signs in as the stand-in's customer 100234, as choosing that account does.</summary>
    Sub Anmelden()
        common.BELSARO24Username = "mueller"
        common.BELSARO24Userpass = "holz2024"
        common.BELSAROKundennummer = "100234"
        common.KundennameAusKundenzugang = "Tischlerei Müller"
    End Sub

    ''' <summary>The checkout's root folder, found upwards from the test assembly.</summary>
    Function Wurzel() As String
        Dim ordner = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(ordner, "stubs"))
            ordner = Path.GetDirectoryName(ordner.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return ordner
    End Function

End Module
