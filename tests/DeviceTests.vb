Imports System.Diagnostics
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports BelriLin

''' <summary>
''' Die beiden Geräte hinter den Druck- und Scanneraufträgen: die Barcodes auf den Ausdrucken
''' (code128, interleaved25) und der BHT-300-Scanner (BHT300Read mit dem Stand-in stubs/scanner/bht300).
''' </summary>
Public Class DeviceTests

    ''' <summary>Code-128-Muster (Strich, Lücke, ... in Modulen) nach der Symboltabelle der Norm.</summary>
    Private Shared ReadOnly Code128Muster As New Dictionary(Of Integer, String) From {
        {12, "112232"}, {17, "123221"}, {18, "223211"}, {19, "221132"}, {33, "111323"}, {34, "131123"},
        {8, "132212"}, {82, "121241"}, {102, "411131"},
        {104, "211214"}, {105, "211232"}, {106, "2331112"}}

    ''' <summary>Die Module der Werte als "b"/"w"-Folge, so wie code128 je Modul eine Pixelspalte zeichnet.</summary>
    Private Shared Function Module128(ParamArray werte() As Integer) As String
        Dim folge As String = String.Empty
        For Each wert In werte
            Dim breiten = Code128Muster(wert)
            For i As Integer = 0 To breiten.Length - 1
                folge &= New String(If(i Mod 2 = 0, "b"c, "w"c), CInt(breiten(i).ToString))
            Next
        Next
        Return folge
    End Function

    ''' <summary>Liest die Pixelspalten in halber Höhe: schwarz "b", sonst "w".</summary>
    Private Shared Function Spalten(ByVal bild As Bitmap) As String
        Dim folge As String = String.Empty
        For x As Integer = 0 To bild.Width - 1
            Dim p = bild.GetPixel(x, bild.Height \ 2)
            folge &= If(p.A > 128 AndAlso p.R < 128, "b", "w")
        Next
        Return folge
    End Function

    <Theory>
    <InlineData("1234", New Integer() {105, 12, 34, 82, 106})>
    <InlineData("AB", New Integer() {104, 33, 34, 102, 106})>
    <InlineData("123", New Integer() {104, 17, 18, 19, 8, 106})>
    Public Sub Code128_GibtStartDatenPruefzeichenUndStopp(ByVal text As String, ByVal werte() As Integer)
        ' Gerade Ziffernfolgen in Subset C (Start 105), sonst Subset B (Start 104). Prüfzeichen:
        ' Startwert + Summe Wert * Stelle, Mod 103; z. B. "123": 104 + 17 + 2*18 + 3*19 = 214 -> 8.
        Dim erwartet = Module128(werte)
        Dim bild = New code128().getbarcode128(text)
        Assert.Equal(erwartet.Length + 3, bild.Width)
        Assert.Equal(erwartet & "www", Spalten(bild))
    End Sub

    <Fact>
    Public Sub Interleaved25_KodiertZiffernpaareStrichUndLuecke()
        ' "1234": Paar 12 = Striche von 1 (WNNNW) mit Lücken von 2 (NWNNW), Paar 34 = Striche von 3
        ' (WWNNN) mit Lücken von 4 (NNWNW); davor Start NNNN, danach Stopp WNN.
        Dim generator As New interleaved25
        generator.Groesse = 2
        Dim folge = Spalten(generator.getBarcodeBitmap("1234", False)).Trim("w"c)
        Dim elemente As String = String.Empty
        Dim i As Integer = 0
        While i < folge.Length
            Dim laenge As Integer = 1
            While i + laenge < folge.Length AndAlso folge(i + laenge) = folge(i)
                laenge += 1
            End While
            ' Schmal 2 Pixel, breit 5 Pixel bei Groesse 2.
            elemente &= If(laenge <= 3, "N", "W")
            i += laenge
        End While
        Assert.Equal("NNNN" & "WNNWNNNNWW" & "WNWNNWNNNW" & "WNN", elemente)
    End Sub

    ''' <summary>Mono-Laufzeitfunktion: liest eine Konfigurationsdatei (dllmap) nach.</summary>
    <DllImport("__Internal")>
    Private Shared Sub mono_config_parse(ByVal datei As String)
    End Sub

    <Fact>
    Public Sub Scanner_ZweiDatensaetzeWerdenZweiPositionen()
        Dim stamm As New DirectoryInfo(Wurzel())
        Dim skript = Path.Combine(stamm.FullName, "stubs", "scanner", "bht300")
        ' Was die README in ~/.mono/config legt: ohne es öffnet Mono kein Pseudo-Terminal.
        mono_config_parse(Path.Combine(stamm.FullName, "stubs", "scanner", "mono-config"))

        Dim ordner = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "bht300test" & Process.GetCurrentProcess().Id)).FullName
        Dim port = Path.Combine(ordner, "port")
        Dim datenbank = Path.Combine(ordner, "db.xml")
        Dim ds As New dsLorvinixDB
        ds.Artikel.AddArtikelRow("", "100.100", "S-4-40", 100, "Stück", "Schraube 4x40", "", "", New Byte() {0}, "4006381333931", "", "", "", "", "", "", "", "", "")
        ds.Artikel.AddArtikelRow("", "100.200", "D-8", 50, "Stück", "Dübel 8 mm", "", "", New Byte() {0}, "4006381333948", "", "", "", "", "", "", "", "", "")
        ds.WriteXml(datenbank)

        Dim geraet = Skriptprozess(skript, port, "start")
        Dim leser As BHT300Read = Nothing
        Try
            Dim bis = Now.AddSeconds(10)
            While Not File.Exists(port & ".scanner") AndAlso Now < bis
                Threading.Thread.Sleep(50)
            End While

            ' Wie nach easyScanSettings.xml (bht300comport) beim Start des Programms.
            Global.BelriLin.My.MySettingsProperty.Settings.ComPortName = port
            leser = New BHT300Read
            If Not leser.MitComPortVerbunden Then leser.ComPortAktivieren(port)

            Dim scanner = Skriptprozess(skript, port, "send -s 07 -c 4711 4006381333931:2 100.200:3")
            bis = Now.AddSeconds(60)
            While Not leser.SindDatenZumAbrufenVorhanden AndAlso Now < bis
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
            scanner.WaitForExit()
            Assert.Equal(0, scanner.ExitCode)
            Assert.Equal(2, leser.CounterDatensaetze)

            Dim anzeige As New BHT300Artikelanzeige(leser.AllePositionenAbrufen(), datenbank)
            anzeige.Show()
            Application.DoEvents()
            Dim zeilen = anzeige.ListViewArtikel.Items
            Assert.Equal(2, zeilen.Count)
            Assert.Equal({"Schraube 4x40", "100.100", "100", "Stück", "2"}, zeilen(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray)
            Assert.Equal({"Dübel 8 mm", "100.200", "50", "Stück", "3"}, zeilen(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray)
            Assert.Equal("07", CType(zeilen(0).Tag, Artikel).ScanKostenstelle)
            Assert.Equal("4711", CType(zeilen(1).Tag, Artikel).ScanKommission)
            anzeige.Close()
        Finally
            If leser IsNot Nothing Then leser.ComPortVerbindungtrennen()
            If Not geraet.HasExited Then geraet.Kill()
            geraet.WaitForExit()
            Directory.Delete(ordner, True)
        End Try
    End Sub

    Private Shared Function Skriptprozess(ByVal skript As String, ByVal port As String, ByVal argumente As String) As Process
        Dim info As New ProcessStartInfo("bash", """" & skript & """ " & argumente)
        info.UseShellExecute = False
        info.EnvironmentVariables("BHT300_PORT") = port
        Return Process.Start(info)
    End Function

End Class
