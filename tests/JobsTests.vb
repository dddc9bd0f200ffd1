''' <summary>Jobs of the main window's menus beyond ordering.</summary>
Public Class JobsTests

    <Fact>
    Sub Fensterbank_ein_Eintrag_ist_waehlbar()
        ' A list of one entry: after Load, choosing that entry has to show it, or the add check ("Eingaben prüfen!") never passes.
        Dim ordner = NeuerStammordner()
        ' The CSV goes into the production folder under customer 100234. TrimStart removes the
        ' leading backslash so that Path.Combine does not treat the setting as a rooted path and
        ' drop the parts before it.
        Dim fertigung = Path.Combine(ordner, "100234", BelriLin.My.MySettings.Default.OrdnerFertigung.TrimStart("\"c))
        Directory.CreateDirectory(fertigung)
        ' One semicolon-separated row, whose third field is the type name that the combo box
        ' shows.
        File.WriteAllText(Path.Combine(fertigung, "werzalit.csv"), "IFB_W;1;Werzalit Exclusiv;EXCL;Weiß;01;200;200;4000;ohne Seitenabschluss;0;;" & vbCrLf)
        Using fenster As New FertigungInnenfensterbankSprela()
            fenster.Show()
            ' After Load, no entry is chosen yet.
            Assert.Equal("", fenster.ComboBoxTyp.Text)
            fenster.ComboBoxTyp.SelectedIndex = 0
            Assert.Equal("Werzalit Exclusiv", fenster.ComboBoxTyp.Text)
        End Using
    End Sub

    <Fact>
    Sub Fensterbank_alte_Ausladung_nach_Typwechsel()
        ' A new type empties the colour, but the Ausladung list still holds the old type's rows: choosing one of them ended the program.
        Dim ordner = NeuerStammordner()
        Dim fertigung = Path.Combine(ordner, "100234", BelriLin.My.MySettings.Default.OrdnerFertigung.TrimStart("\"c))
        Directory.CreateDirectory(fertigung)
        ' Two rows of different types, each with its own colour, so changing the type must change
        ' the colour list.
        File.WriteAllText(Path.Combine(fertigung, "werzalit.csv"), "IFB_W;1;Werzalit Exclusiv;EXCL;Weiß;01;200;200;4000;ohne Seitenabschluss;0;;" & vbCrLf & "IFB_W;2;Werzalit Compact;COMP;Grau;07;300;200;4000;ohne Seitenabschluss;0;;" & vbCrLf)
        Using fenster As New FertigungInnenfensterbankSprela()
            fenster.Show()
            ' Setting SelectedIndex does not raise SelectionChangeCommitted, so each handler is
            ' called through reflection after the choice, as a user's selection would call it.
            For Each wahl In {fenster.ComboBoxTyp, fenster.ComboBoxFarbe, fenster.ComboBoxAusladung}
                wahl.SelectedIndex = 0
                Aufrufen(fenster, wahl.Name & "_SelectionChangeCommitted", wahl, EventArgs.Empty)
            Next
            ' The type switches to the second row while the Ausladung list still holds the rows
            ' built for the first type.
            fenster.ComboBoxTyp.SelectedIndex = 1
            Aufrufen(fenster, "ComboBoxTyp_SelectionChangeCommitted", fenster.ComboBoxTyp, EventArgs.Empty)
            fenster.ComboBoxAusladung.SelectedIndex = 0
            Aufrufen(fenster, "ComboBoxAusladung_SelectionChangeCommitted", fenster.ComboBoxAusladung, EventArgs.Empty)
            ' The colour stays empty after the type change, even after an Ausladung of the old
            ' type is chosen.
            Assert.Equal("", fenster.ComboBoxFarbe.Text)
        End Using
    End Sub

    <Fact>
    Sub Sortimente_Mailfelder_haben_Breite()
        ' The mail fields appear on a right double-click on the lower toolbar; empty, they still need a width to type in.
        Using fenster As New SortimenteAnzeigen()
            fenster.Show()
            ' A right-button double-click at 0,0 is passed straight to the private handler, and
            ' DoEvents lets the layout run before the widths are read.
            GetType(SortimenteAnzeigen).GetMethod("ToolStrip2_MouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fenster, New Object() {fenster.ToolStrip2, New Windows.Forms.MouseEventArgs(Windows.Forms.MouseButtons.Right, 2, 0, 0, 0)})
            Windows.Forms.Application.DoEvents()
            Assert.True(fenster.TextBoxAnsprechpartner.Width > 0)
            Assert.True(fenster.TextBoxAMailAdresse.Width > 0)
        End Using
    End Sub

    <Fact>
    Sub Deutschland_BELSARO_CSV_mit_deutschem_Dezimalkomma()
        ' The German edition formats quantities in German culture: 2.5 pieces are "2,500", not "2.500" (two thousand five hundred).
        Dim ordner = NeuerStammordner()
        ' laenderEinstellungen can change the thread's culture, so the culture is saved here and
        ' restored in Finally, keeping later tests out of German formatting.
        Dim vorher = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Using form As New Startform
                GetType(Startform).GetMethod("laenderEinstellungen", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, Nothing)
            End Using
            Dim datei = Path.Combine(ordner, "export.csv")
            ' The export reports success as the string "true". The quantity 2.5 must appear twice
            ' with three decimals and a decimal comma.
            Assert.Equal("true", common.CSVDateiexportBELSARO(New List(Of Artikel) From {New Artikel("1000100001", "Schraube", "", "", "ST", 1, 2.5)}, datei))
            Assert.Contains(";2,500;2,500;", File.ReadAllText(datei))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = vorher
        End Try
    End Sub

    ''' <summary>
    ''' Calls a private instance method by name. If the name is wrong, GetMethod returns Nothing and
    ''' the call fails with a NullReferenceException.
    ''' </summary>
    Private Shared Sub Aufrufen(ByVal form As Object, ByVal name As String, ByVal ParamArray argumente() As Object)
        form.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, argumente)
    End Sub

    ''' <summary>
    ''' Sets a settings entry and returns its old value; calling it again with that value restores
    ''' the entry.
    ''' </summary>
    Private Shared Function Umleiten(ByVal name As String, ByVal url As String) As String
        Dim alt = CStr(BelriLin.My.MySettings.Default(name))
        BelriLin.My.MySettings.Default(name) = url
        Return alt
    End Function

    <Fact>
    Sub Bausaetze_ohne_Dienst_bleiben_erhalten()
        ' Offline, the refresh emptied the kit folder before its first call failed; the choice of kits then saved an empty selection.
        NeuerStammordner()
        ' The kit folder is built from the master folder, the customer number and the kit folder
        ' setting; fenster.xml stands for a kit loaded earlier.
        Dim kits As New DirectoryInfo(BelriLin.My.MySettings.Default.OrdnerStamm & "\" & common.BELSAROKundennummer & BelriLin.My.MySettings.Default.OrdnerBausaetze)
        kits.Create()
        File.WriteAllText(Path.Combine(kits.FullName, "fenster.xml"), "<root/>")
        ' Port 1 refuses the connection, so the online load fails on its first call.
        Dim alt = Umleiten("lorvinixVer_2_0_ws_logs_Bausaetze_bausaetze", "http://127.0.0.1:1/bausaetze.asmx")
        Try
            Using fenster As New BausaetzeAnzeigen
                ' The failed load must show exactly one message.
                Assert.Single(Meldungen(Sub() Aufrufen(fenster, "BausaetzeOnlineLaden")))
            End Using
            ' The kit saved earlier must still be there after the failure.
            Assert.True(File.Exists(Path.Combine(kits.FullName, "fenster.xml")))
            Using auswahl As New Bausatzauswahl
                Meldungen(Sub() auswahl.Show())
                ' The messages shown while the choice window opens are collected, and saving must
                ' be off.
                Assert.False(auswahl.ButtonSpeichern.Enabled)
            End Using
        Finally
            Umleiten("lorvinixVer_2_0_ws_logs_Bausaetze_bausaetze", alt)
        End Try
    End Sub

    <Fact>
    Sub Zuschnitt_nach_Kanbanartikel_abgelehnt_ist_kein_Kanban()
        NeuerStammordner()
        Using suche As New ArtikelScan
            suche.Show()
            suche.ListBoxArtikelauswahl.Items.Add(New Artikel("1000100001", "Schraube") With {.Artikelkennzeichen = "K"})
            suche.ListBoxArtikelauswahl.Items.Add(New Artikel("1000300001", "Platte") With {.Artikelkennzeichen = "Z"})
            suche.ListBoxArtikelauswahl.SelectedIndex = 0
            ' Selecting the first article shows its mark "K" in the label.
            Assert.Equal("K", suche.LabelArtikelkennzeichen.Text)
            ' The closed question counts as "No" to the cut.
            Assert.Single(Meldungen(Sub() suche.ListBoxArtikelauswahl.SelectedIndex = 1))
            ' The label is empty, so the refused cut is not treated as the "K" article of the
            ' earlier selection.
            Assert.Equal("", suche.LabelArtikelkennzeichen.Text)
        End Using
    End Sub

    <Fact>
    Sub Zugang_gleichen_Namens_loescht_den_gewaehlten()
        NeuerStammordner()
        ' The two accounts share the display name "Werkstatt" but have different user names and
        ' customer numbers.
        common.belsaro24ZugangsdatenlisteSpeichern(New List(Of belsaro24zugang) From {
            New belsaro24zugang("mueller", "a", "100234", "Werkstatt", ""),
            New belsaro24zugang("schmidt", "b", "100235", "Werkstatt", "")})
        Using zugaenge As New BELSAROZugangsdaten
            zugaenge.Show()
            zugaenge.ListViewZugaenge.Items(1).Selected = True
            ' Deleting the selected second account must remove that account only, so the account
            ' of the same name that stays is the first one.
            Aufrufen(zugaenge, "LinkLabelDelete_LinkClicked", zugaenge.LinkLabelDelete, Nothing)
        End Using
        Assert.Equal("mueller", common.belsaro24ZugangsdatenLadenAlsListe().Single().Username)
    End Sub

    <Fact>
    Sub Scannerauftrag_ohne_Dienst_bleibt_fuer_den_Sammelkorb()
        NeuerStammordner()
        Dim s = BelriLin.My.MySettings.Default
        ' Version1Modus and both endpoints are changed for this test, so their old values are kept
        ' and restored in Finally.
        Dim v1 = s.Version1Modus
        Dim alt = Umleiten("BelriLin_ws_lorvinix_OrderV1_belsaroTransOrder", "http://127.0.0.1:1/x.asmx")
        Dim alt2 = Umleiten("BelriLin_ws_belsaro24_order_OrderService", "http://127.0.0.1:1/y.asmx")
        s.Version1Modus = True
        Try
            Dim anzeige As BHT300Artikelanzeige = Nothing
            ' The constructor itself tries to send the one scanner record, so the failure message
            ' appears while New runs, and the data file path does not exist.
            Assert.Equal({"Scannerdaten konnten nicht automatisch übermittelt werden."}, Meldungen(Sub() anzeige = New BHT300Artikelanzeige("x;y;07;4711;100.100;2" & vbCrLf, "/nonexistent/db.xml")))
            anzeige.Show()
            anzeige.Button_AddOrder.PerformClick()
            ' After AddOrder, the article list still holds exactly the one scanned article.
            Assert.Single(anzeige.Artikelliste)
        Finally
            s.Version1Modus = v1
            Umleiten("BelriLin_ws_lorvinix_OrderV1_belsaroTransOrder", alt)
            Umleiten("BelriLin_ws_belsaro24_order_OrderService", alt2)
        End Try
    End Sub

    <Fact>
    Sub Mengen_zaehlen_vom_getippten_Wert_und_Enter_behaelt_den_Text()
        NeuerStammordner()
        ' The form is opened with "5", "ST" and "lager", and 12 is then typed over the starting
        ' text.
        Using eingabe As New Mengeneingabe("5", "ST", "lager")
            eingabe.Show()
            eingabe.TextBoxMenge.Text = "12"
            Aufrufen(eingabe, "Labelplus_Click", eingabe, EventArgs.Empty)
            ' Plus adds 5 to the value now in the box: 12 + 5 = 17.
            Assert.Equal("17", eingabe.TextBoxMenge.Text)
            eingabe.TextBox1.Text = "Bitte Kante schleifen"
            ' Character 13 is Enter. It must accept the quantity as 17 and keep the position text
            ' typed into TextBox1.
            Aufrufen(eingabe, "TextBoxMenge_KeyPress", eingabe.TextBoxMenge, New Windows.Forms.KeyPressEventArgs(ChrW(13)))
            Assert.Equal(17.0, eingabe.Menge)
            Assert.Equal("Bitte Kante schleifen", eingabe.Positionstext)
        End Using
        Using farbe As New FarbeMischenZobel(New Artikel("1", "Lack", "", "", "L", 5))
            farbe.Show()
            farbe.TextBoxAnzahl.Text = "20"
            Aufrufen(farbe, "LabelplusFarbe_Click", farbe, EventArgs.Empty)
            ' The same rule holds in the colour form, opened for an article with 5: 20 + 5 = 25.
            Assert.Equal("25", farbe.TextBoxAnzahl.Text)
        End Using
    End Sub

    <Fact>
    Sub Lieferanschrift_ohne_Adressen_waehlt_nichts()
        ' The caller reads the chosen address as soon as the flag is set.
        NeuerStammordner()
        Using wahl As New LieferanschriftWaehlen()
            wahl.Show()
            ' No addresses are listed in a new master folder.
            Assert.Equal(0, wahl.ListBoxAdresse.Items.Count)
            wahl.ButtonAuswahl.PerformClick()
            wahl.ButtonLieferadresseWaehlenUndStandardHinterlegen.PerformClick()
            ' Neither button may set the flag when there is no address to choose.
            Assert.False(wahl.Lieferadresseausgewaehlt)
        End Using
    End Sub

    <Fact>
    Sub Aktionsartikel_mit_unlesbarem_Bild_zeigt_seine_Daten()
        NeuerStammordner()
        Dim bild = Path.Combine(Path.GetTempPath(), "belrilin-kein-bild-" & Guid.NewGuid().ToString("N") & ".jpg")
        ' The file ends in .jpg but holds HTML text, so loading the picture fails.
        File.WriteAllText(bild, "<html>kein Bild</html>")
        Using aktion As New AktionsArtikelHinzufuegen(New Artikel("1000100001", "Schraube") With {.Bildurl = New Uri(bild).AbsoluteUri, .Beschreibung = "Schraube 4x40", .Aktionspreis = "9,95"})
            aktion.Show()
            ' The article number must still be shown although the picture could not be read.
            Assert.Equal("1000100001", aktion.LabelArtNr.Text)
        End Using
    End Sub

    <Fact>
    Sub Tabellenfehler_zeigt_seine_Meldung()
        Using form As New Startform
            ' The event wraps a FormatException for row 0, column 0 in the display context.
            Dim fehler As New Windows.Forms.DataGridViewDataErrorEventArgs(New FormatException("Bild unlesbar"), 0, 0, Windows.Forms.DataGridViewDataErrorContexts.Display)
            ' The handler must show the exception's own message.
            Assert.Equal({"Bild unlesbar"}, Meldungen(Sub() Aufrufen(form, "DataGridViewArtikel_DataError", form.DataGridViewArtikel, fehler)))
        End Using
    End Sub

    <Fact>
    Sub BDS_Export_mit_Schraegstrich_in_der_Kommission()
        Dim stamm = NeuerStammordner()
        Dim s = BelriLin.My.MySettings.Default
        ' The export path is saved and restored in Finally; the export goes to a folder inside the
        ' new master folder.
        Dim vorher = s.ExportEingestellterPfad
        Dim ziel = Directory.CreateDirectory(Path.Combine(stamm, "export")).FullName
        Try
            s.ExportEingestellterPfad = ziel
            Hauptfenster.DsLorvinixDB1.Auftragspositionen.Clear()
            Hauptfenster.ArtikelPositionHinzufuegen("1000100001", "Spanplattenschraube 4x40 verzinkt", 4, "SPX-440", "4012345000011", "500", "ST", "", "", "", "", "L", "lager", "", "", "", "", "")
            ' A slash separates path parts, so the Kommission "Halle 2/3" tests that the export
            ' still writes exactly one BK_*.csv file directly in the target folder.
            Hauptfenster.TextBoxKommission.Text = "Halle 2/3"
            Assert.Equal({"Sammelkorb erfolgreich exportiert! Jetzt Sammelkorb löschen?"}, Meldungen(Sub() Aufrufen(Hauptfenster, "bdsExportAutomatisch")))
            Assert.Single(Directory.GetFiles(ziel, "BK_*.csv"))
        Finally
            s.ExportEingestellterPfad = vorher
        End Try
    End Sub

    <Fact>
    Sub Dateiimport_liest_nicht_als_UTF7()
        ' UTF-7 turns umlauts into two characters and drops the text after a "+".
        NeuerStammordner()
        Using import As New ArtikelImportConfig
            import.Show()
            ' Code page 65000 is UTF-7, and the preset encoding must not be that one.
            Assert.NotEqual(65000, CType(import.ComboBoxZeichencode.SelectedItem, System.Text.Encoding).CodePage)
        End Using
    End Sub

End Class
