' Sets up a form that imports delimited text files either into the article database or into the
' collection basket, and saves and reloads named import settings as XML. The file text is kept in
' dateiInhalt, which a file dialog or edits in the text box can fill. Its header row, split by the
' chosen separator, fills the file-column list. The user pairs checked target fields with a
' focused file column, and each pair becomes a mapping row whose Tag holds the field key and
' column index. An import splits every line and copies mapped columns into new records handed to
' Startform. When the form is opened with a setting name, Load applies that setting, asks for a
' file, imports and closes.
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Linq
Imports System.Data.SqlClient

Public Class ArtikelImportConfig

    ''' <summary>
    ''' Whole text of the chosen file or of the edited text box. Split on CRLF both for the header
    ''' row and for the import.
    ''' </summary>
    Private dateiInhalt As String = String.Empty
    ''' <summary>
    ''' Column separator used by every Split here. It is replaced from ComboBox1, where "TAB" is
    ''' turned into a tab character.
    ''' </summary>
    Private Trennzeichen As String = ";"
    ''' <summary>
    ''' Number of fields in the header row, set by DateieinstellungenLaden. Import skips any line
    ''' that splits into fewer fields than this.
    ''' </summary>
    Private AnzahlSpalten As Integer = 0
    ''' <summary>
    ''' Only used in Load to preselect the matching entry in ComboBoxZeichencode.
    ''' </summary>
    Private enc As System.Text.Encoding = System.Text.Encoding.Default
    ''' <summary>
    ''' True only when the named constructor was used. Load clears it again before running the
    ''' automated import, so that import happens once.
    ''' </summary>
    Private wurdeEinstellungMitgegeben As Boolean = False
    Private _einstellungName As String = String.Empty
  

    Sub New()
        InitializeComponent()
        wurdeEinstellungMitgegeben = False
    End Sub

    ''' <summary>
    ''' Opens the form in automated mode: Load applies the named setting, imports the chosen file
    ''' and closes the form.
    ''' </summary>
    Sub New(ByVal einstellungName As String)
        InitializeComponent()
        wurdeEinstellungMitgegeben = True
        _einstellungName = einstellungName
    End Sub


    Private Sub ArtikelImportConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SpracheLaden()
        dateiInhalt = String.Empty
        ' Setting the radio button raises CheckedChanged, which builds the article-database field
        ' list and clears the file-column and mapping lists before anything else fills them.
        RadioButtonArtikeldatenbank.Checked = True
        DateiimportEinstellungLaden()
        DateieinstellungenLaden()
        ComboBoxZeichencode.Items.Clear()
        System.Text.Encoding.GetEncodings()
        Dim encodings As System.Text.EncodingInfo() = System.Text.Encoding.GetEncodings()

        ' Each Encoding object goes into the combo box itself. DisplayMember makes its
        ' EncodingName the shown text, and dateiLaden later casts SelectedItem back to Encoding.
        For Each ei As System.Text.EncodingInfo In encodings
            Dim e2 As System.Text.Encoding = ei.GetEncoding()
            ComboBoxZeichencode.Items.Add(e2)
        Next

        ComboBoxZeichencode.DisplayMember = "EncodingName"
        ComboBoxZeichencode.Sorted = True

        Try
            ' All entries are scanned, so when several encodings share a name the last match stays
            ' selected. Any cast failure is ignored and leaves the selection unchanged.
            For i As Integer = 0 To ComboBoxZeichencode.Items.Count - 1

                If DirectCast(ComboBoxZeichencode.Items(i), System.Text.Encoding).EncodingName = enc.EncodingName Then
                    ComboBoxZeichencode.SelectedIndex = i
                End If

            Next
        Catch
        End Try

        'prüfen ob eine Einstellung mitgegeben wurde

        Try
            ' Order matters. EinstellungLaden sets the encoding, target, separator and mappings
            ' before dateiLaden reads the file, so the file is decoded and split with the saved
            ' values. The import only runs when something was read, and the form closes even when
            ' nothing was. Any exception in this block is swallowed.
            If wurdeEinstellungMitgegeben = True Then
                EinstellungLaden(_einstellungName)
                wurdeEinstellungMitgegeben = False
                dateiLaden()
                If dateiInhalt.Length > 0 Then datenEinlesenStarten()
                Me.Close()
            End If
        Catch
        End Try


    End Sub

    Private Sub SpracheLaden()
        Text = languageModule.lang_ArtikelImportConfig_FormUeberschrift
        Label6.Text = languageModule.lang_ArtikelImportConfig_Label_Gespeicherte_Einstellungen
        Label5.Text = languageModule.lang_ArtikelImportConfig_Label_Datei_Zeichencodierung
        Label1.Text = languageModule.lang_ArtikelImportConfig_Label_Trennzeichen
        RadioButtonArtikeldatenbank.Text = languageModule.lang_ArtikelImportConfig_Radiobutton_Artikeldatenbank
        RadioButtonSammelkorb.Text = languageModule.lang_ArtikelImportConfig_Radiobutton_Sammelkorb
        Label2.Text = languageModule.lang_ArtikelImportConfig_Label_Datenbankfelder
        Label3.Text = languageModule.lang_ArtikelImportConfig_Label_Dateifelder
        Label4.Text = languageModule.lang_ArtikelImportConfig_Label_Zusammenfuehrungen
        Button1.Text = languageModule.lang_ArtikelImportConfig_Button_Zusammenfuehren
        Button2.Text = languageModule.lang_ArtikelImportConfig_Button_DatenimportSpeichern
        Button3.Text = languageModule.lang_ArtikelImportConfig_Button_DatenimportStarten
        ButtonDateiLaden.Text = languageModule.lang_ArtikelImportConfig_Button_DateiWaehlen
    End Sub

    Private Sub ButtonDateiLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDateiLaden.Click
        dateiLaden()
    End Sub

    ''' <summary>
    ''' Asks for a file, reads all of it with the selected encoding, shows it in the text box and
    ''' rebuilds the file-column list from its first line. Errors are reported in a message box and
    ''' leave the previous content in place.
    ''' </summary>
    Private Sub dateiLaden()
        Try
            With OpenFileDialogDatei
                .FileName = ""
                .Title = languageModule.lang_ArtikelImportConfig_Texte_DateiWaehlen
            End With

            If OpenFileDialogDatei.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim myDateiInfo As New System.IO.FileInfo(OpenFileDialogDatei.FileName)

                If myDateiInfo.Exists Then
                    Dim encoding As Text.Encoding
                    Try
                        ' SelectedItem is Nothing when no encoding is selected, which does not
                        ' throw. The Nothing check below therefore also falls back to the default
                        ' encoding.
                        encoding = CType(ComboBoxZeichencode.SelectedItem, Text.Encoding)
                    Catch ex As Exception
                        encoding = System.Text.Encoding.Default
                    End Try

                    If encoding Is Nothing Then
                        encoding = System.Text.Encoding.Default
                    End If

                    Using reader As New StreamReader(myDateiInfo.FullName, encoding)
                        dateiInhalt = reader.ReadToEnd()
                    End Using
                    TextBoxDateiInhalt.Text = dateiInhalt
                    DateieinstellungenLaden()
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the target-field list for article-database import. It offers only fields whose column
    ''' is visible in Startform's article grid, plus the article flag, which is always added. Each
    ''' item's Tag is the key matched in DatenEinlesenArtikeldatenbank. The file-column and mapping
    ''' lists are reset too, so switching target discards existing mappings.
    ''' </summary>
    Private Sub listboxEinstellungenArtikeldatenbank()
        With ListViewDatenfelder
            .Columns.Clear()
            .Items.Clear()
            .View = View.Details
            .Columns.Add(languageModule.lang_ArtikelImportConfig_Texte_Datenbankfeld, 190, HorizontalAlignment.Left)

            If Startform.DataGridViewArtikel.Columns("BELSAROArtikelnummerDataGridViewTextBoxColumn").Visible = True Then
                .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_belsaroArtikelnummer).Tag = "vbhartnr"
            End If

            If Startform.DataGridViewArtikel.Columns("BezeichnungKurz").Visible = True Then
                .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_bezeichnung).Tag = "bezeichnung"
            End If

            If Startform.DataGridViewArtikel.Columns("EANDataGridViewTextBoxColumn").Visible = True Then
                .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_ean).Tag = "eanartnr"
            End If

            If Startform.DataGridViewArtikel.Columns("ProduzentenArtikelnummerDataGridViewTextBoxColumn").Visible = True Then
                .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_produzentenartikelnummer).Tag = "proartnr"
            End If

            If Startform.DataGridViewArtikel.Columns("VerpackungseinheitDataGridViewTextBoxColumn").Visible = True Then
                .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_vpe).Tag = "vpe"
            End If

            If Startform.DataGridViewArtikel.Columns("MengeneinheitDataGridViewTextBoxColumn").Visible = True Then
                .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_mengeneinheit).Tag = "mng"
            End If

            If Startform.DataGridViewArtikel.Columns("Lagerort").Visible = True Then
                .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_lagerort).Tag = "lagerort"
            End If

            If Startform.DataGridViewArtikel.Columns("Min").Visible = True Then
                .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_min).Tag = "min"
            End If

            If Startform.DataGridViewArtikel.Columns("Max").Visible = True Then
                .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_max).Tag = "max"
            End If

            If Startform.DataGridViewArtikel.Columns("Richtmenge").Visible = True Then
                .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_richtmenge).Tag = "richtmng"
            End If

            .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen).Tag = "kennz"
        End With
        With ListViewDateispalten
            .Columns.Clear()
            .Items.Clear()
            .View = View.Details
            .Columns.Add(languageModule.lang_ArtikelImportConfig_Texte_Dateifeld, 190, HorizontalAlignment.Left)
        End With
        With ListViewZuordnungen
            .Columns.Clear()
            .Items.Clear()
            .View = View.Details
            .Columns.Add(languageModule.lang_ArtikelImportConfig_Texte_Datenbankfeld, 190, HorizontalAlignment.Left)
            .Columns.Add(languageModule.lang_ArtikelImportConfig_Texte_Dateifeld, 190, HorizontalAlignment.Left)
        End With
    End Sub

    ''' <summary>
    ''' Same as the article-database variant, but for basket positions. It checks column visibility
    ''' in Startform's order-position grid and always adds the article flag and the order type. The
    ''' Tag keys are the ones DatenEinlesenSammelkorb switches on.
    ''' </summary>
    Private Sub listboxEinstellungenSammelkorb()
        With ListViewDatenfelder
            .Columns.Clear()
            .Items.Clear()
            .View = View.Details
            .Columns.Add(languageModule.lang_ArtikelImportConfig_Texte_Datenbankfeld, 190, HorizontalAlignment.Left)

            If Startform.DataGridViewBestellpositionen.Columns("BELSAROArtikelnummerDataGridViewTextBoxColumn1").Visible = True Then
                .Items.Add(languageModule.lang_startform_sammelkorb_column_name_belsaroArtikelnummer).Tag = "vbhartnr"
            End If

            If Startform.DataGridViewBestellpositionen.Columns("BezeichnungkurzDataGridViewTextBoxColumn1").Visible = True Then
                .Items.Add(languageModule.lang_startform_sammelkorb_column_name_bezeichnung).Tag = "bezeichnung"
            End If

            If Startform.DataGridViewBestellpositionen.Columns("BestellmengeDataGridViewTextBoxColumn").Visible = True Then
                .Items.Add(languageModule.lang_startform_sammelkorb_column_name_bestMenge).Tag = "menge"
            End If

            If Startform.DataGridViewBestellpositionen.Columns("ProduzentenArtikelnummer").Visible = True Then
                .Items.Add(languageModule.lang_startform_sammelkorb_column_name_produzentenartikelnummer).Tag = "proartnr"
            End If

            .Items.Add(languageModule.lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen).Tag = "kennz"
            .Items.Add(languageModule.lang_ArtikelImportConfig_Texte_Auftragsart).Tag = "auftragsart"
        End With


        With ListViewDateispalten
            .Columns.Clear()
            .Items.Clear()
            .View = View.Details
            .Columns.Add(languageModule.lang_ArtikelImportConfig_Texte_Dateifeld, 190, HorizontalAlignment.Left)
        End With

        With ListViewZuordnungen
            .Columns.Clear()
            .Items.Clear()
            .View = View.Details
            .Columns.Add(languageModule.lang_ArtikelImportConfig_Texte_Datenbankfeld, 190, HorizontalAlignment.Left)
            .Columns.Add(languageModule.lang_ArtikelImportConfig_Texte_Dateifeld, 190, HorizontalAlignment.Left)
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the file-column list from the header row and stores its field count in
    ''' AnzahlSpalten. Each item's Tag is its zero-based column index. For example, "Nr;Name;EAN"
    ''' followed by CRLF and data gives three items tagged 0, 1 and 2, and AnzahlSpalten = 3. Text
    ''' without any CRLF yields a single piece, so the list stays empty and AnzahlSpalten keeps its
    ''' old value.
    ''' </summary>
    Private Sub DateieinstellungenLaden()
        Try
            ListViewDateispalten.Items.Clear()
            ' The limit of 10000 caps the number of pieces. Only piece 0, the header, is used
            ' here.
            Dim zeilen() As String = Split(dateiInhalt, vbCrLf, 10000)

            If zeilen.Length > 1 Then
                Dim spalten() As String = Split(zeilen(0), Trennzeichen)
                AnzahlSpalten = spalten.Length

                For i As Integer = 0 To spalten.Length - 1
                    ListViewDateispalten.Items.Add(spalten(i)).Tag = i
                Next

            End If
        Catch
        End Try
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        Select Case ComboBox1.Text
            Case "TAB"
                ' Any other text, including multi-character text, is used as the separator
                ' literally. Split treats the whole string as one delimiter, and with an empty
                ' separator each line stays a single field.
                Trennzeichen = CStr(Chr(9))
            Case Else
                Trennzeichen = ComboBox1.Text
        End Select

        ' The header is split again at once, so the file-column list always reflects the current
        ' separator. Existing mappings keep the column indices they stored.
        DateieinstellungenLaden()
    End Sub

    ''' <summary>
    ''' Creates a mapping from every checked target field to the focused file column. The clone
    ''' keeps the field caption, the subitem shows the column header, and the Tag holds the field
    ''' key with the column index. Nothing happens without a focused column. The same field may be
    ''' mapped more than once; during import, the mapping later in the list overwrites earlier ones.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If ListViewDateispalten.FocusedItem Is Nothing Then
            Exit Sub
        End If

        For Each lvi As ListViewItem In ListViewDatenfelder.CheckedItems
            Dim zusameng As ListViewItem = CType(lvi.Clone, ListViewItem)
            zusameng.SubItems.Add(ListViewDateispalten.FocusedItem.Text)
            zusameng.Tag = New zusammengefuerte(lvi.Tag.ToString, ListViewDateispalten.FocusedItem.Tag.ToString)
            ListViewZuordnungen.Items.Add(zusameng)
        Next

        ' Unchecking happens in a second loop, because changing Checked while enumerating
        ' CheckedItems would alter the collection being enumerated.
        For Each lvi As ListViewItem In ListViewDatenfelder.CheckedItems
            lvi.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Imports each line of dateiInhalt as one article. Each mapping copies the field at its stored
    ''' column index into the matching local value, and the result goes to Startform as a new
    ''' Artikel. Unmapped values keep their initial empty string or 0 for every row. Any exception,
    ''' such as a mapped index beyond a row's fields, ends the loop. Articles already added stay,
    ''' and one message is shown.
    ''' </summary>
    Private Sub DatenEinlesenArtikeldatenbank()
        Try



            Dim strArtikelNummer As String = String.Empty
            Dim strProduzentenartikelnummer As String = String.Empty
            Dim strEanArtikelNummer As String = String.Empty
            Dim strBezeichnung As String = String.Empty
            Dim doubleVPE As Double = 0
            Dim strMng As String = String.Empty
            Dim strMin As String = String.Empty
            Dim strMax As String = String.Empty
            Dim strLagerort As String = String.Empty
            Dim strRichtmenge As String = String.Empty
            Dim strArtikelkennung As String = String.Empty

            ' No line limit here, unlike the header split. A trailing CRLF produces a final empty
            ' string, which is skipped whenever the header has more than one column.
            Dim zeilen() As String = Split(dateiInhalt, vbCrLf)

            For Each z As String In zeilen
                Dim zeilenSplitted() As String = Split(z, Trennzeichen)

                ' Rows with at least as many fields as the header are imported. Shorter rows are
                ' skipped silently. For example, with 3 header columns, "1;A" is skipped, while
                ' "1;A;B;C" is imported and its fourth field is ignored.
                If zeilenSplitted.Length >= AnzahlSpalten Then
                    For Each lvi As ListViewItem In ListViewZuordnungen.Items
                        Dim zusammengef As zusammengefuerte = CType(lvi.Tag, zusammengefuerte)

                        Select Case zusammengef.Datenbankfeld
                            Case "vbhartnr"
                                strArtikelNummer = zeilenSplitted(zusammengef.Dateifeld)
                            Case "bezeichnung"
                                strBezeichnung = zeilenSplitted(zusammengef.Dateifeld)
                            Case "eanartnr"
                                strEanArtikelNummer = zeilenSplitted(zusammengef.Dateifeld)
                            Case "proartnr"
                                strProduzentenartikelnummer = zeilenSplitted(zusammengef.Dateifeld)
                            Case "vpe"
                                ' Only numeric text is converted to Double; anything else gives a
                                ' package unit of 0. IsNumeric and CType follow the current
                                ' culture, so decimal separators depend on it.
                                If IsNumeric(zeilenSplitted(zusammengef.Dateifeld)) Then
                                    doubleVPE = CType(zeilenSplitted(zusammengef.Dateifeld), Double)
                                Else
                                    doubleVPE = 0
                                End If
                            Case "mng"
                                strMng = zeilenSplitted(zusammengef.Dateifeld)
                            Case "lagerort"
                                strLagerort = zeilenSplitted(zusammengef.Dateifeld)
                            Case "min"
                                strMin = zeilenSplitted(zusammengef.Dateifeld)
                            Case "max"
                                strMax = zeilenSplitted(zusammengef.Dateifeld)
                            Case "richtmng"
                                strRichtmenge = zeilenSplitted(zusammengef.Dateifeld)
                            Case "kennz"
                                strArtikelkennung = zeilenSplitted(zusammengef.Dateifeld)
                        End Select

                    Next

                    ' Lagerort, Min, Max, Richtmenge and the article flag are not constructor
                    ' arguments, so they are set as properties before the article is handed over.
                    Dim ArtikeldatenbankNeu As Artikel = New Artikel(strArtikelNummer, strBezeichnung, strEanArtikelNummer, strProduzentenartikelnummer, strMng, doubleVPE)
                    ArtikeldatenbankNeu.Artikelkennzeichen = strArtikelkennung
                    ArtikeldatenbankNeu.Lagerort = strLagerort
                    ArtikeldatenbankNeu.Max = strMax
                    ArtikeldatenbankNeu.Min = strMin
                    ArtikeldatenbankNeu.Richtmenge = strRichtmenge
                    Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(ArtikeldatenbankNeu)

                End If
            Next


        Catch
            MsgBox(languageModule.lang_ArtikelImportConfig_Texte_nichtAlleArtikel)
        End Try

    End Sub

    ''' <summary>
    ''' Imports each line as a basket position, using the same row filter and mapping logic as the
    ''' article-database import. The quantity falls back to 0 for non-numeric text. Fields this form
    ''' does not offer are passed as empty strings. An exception stops the remaining lines, and
    ''' positions already added remain.
    ''' </summary>
    Private Sub DatenEinlesenSammelkorb()
        Try


            Dim strArtikelNummer As String = String.Empty
            Dim strBezeichnung As String = String.Empty
            Dim strProduzentenArtikelnummer As String = String.Empty
            Dim doubleBestellmenge As Double = 0
            Dim intKennzeichen As String = String.Empty
            Dim strAuftragsart As String = String.Empty


            Dim zeilen() As String = Split(dateiInhalt, vbCrLf)

            For Each z As String In zeilen
                Dim zeilenSplitted() As String = Split(z, Trennzeichen)

                If zeilenSplitted.Length >= AnzahlSpalten Then
                    For Each lvi As ListViewItem In ListViewZuordnungen.Items
                        Dim zusammengef As zusammengefuerte = CType(lvi.Tag, zusammengefuerte)

                        Select Case zusammengef.Datenbankfeld
                            Case "vbhartnr"
                                strArtikelNummer = zeilenSplitted(zusammengef.Dateifeld)
                            Case "bezeichnung"
                                strBezeichnung = zeilenSplitted(zusammengef.Dateifeld)
                            Case "menge"
                                If IsNumeric(zeilenSplitted(zusammengef.Dateifeld)) Then
                                    doubleBestellmenge = CType(zeilenSplitted(zusammengef.Dateifeld), Double)
                                Else
                                    doubleBestellmenge = 0
                                End If
                            Case "proartnr"
                                strProduzentenArtikelnummer = zeilenSplitted(zusammengef.Dateifeld)
                            Case "kennz"
                                intKennzeichen = zeilenSplitted(zusammengef.Dateifeld)
                            Case "auftragsart"
                                strAuftragsart = zeilenSplitted(zusammengef.Dateifeld)
                        End Select

                    Next

                    Startform.ArtikelPositionHinzufuegen(strArtikelNummer, strBezeichnung, doubleBestellmenge, strProduzentenArtikelnummer, "", "", "", "", "", "", "", intKennzeichen, strAuftragsart, "")
                End If
            Next
        Catch
            MsgBox(languageModule.lang_ArtikelImportConfig_Texte_nichtAlleArtikel)
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        datenEinlesenStarten()
    End Sub

    ''' <summary>
    ''' Runs the import for the selected target, but only when at least one mapping exists.
    ''' Otherwise only the cursor flickers. Both checks are evaluated, though the two radio buttons
    ''' normally exclude each other.
    ''' </summary>
    Private Sub datenEinlesenStarten()
        Cursor = Cursors.WaitCursor
        If ListViewZuordnungen.Items.Count > 0 Then
            If RadioButtonArtikeldatenbank.Checked Then
                DatenEinlesenArtikeldatenbank()
            End If
            If RadioButtonSammelkorb.Checked Then
                DatenEinlesenSammelkorb()
            End If
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only the newly checked button rebuilds the lists. Unchecking the other button also raises
    ''' CheckedChanged, but it does nothing.
    ''' </summary>
    Private Sub RadioButtonArtikeldatenbank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonArtikeldatenbank.CheckedChanged
        If RadioButtonArtikeldatenbank.Checked Then
            listboxEinstellungenArtikeldatenbank()
            ' The field-list rebuild clears the file-column list, so the header of the current
            ' content is split again right after.
            DateieinstellungenLaden()
        End If

    End Sub

    Private Sub RadioButtonSammelkorb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonSammelkorb.CheckedChanged
        If RadioButtonSammelkorb.Checked Then
            listboxEinstellungenSammelkorb()
            DateieinstellungenLaden()
        End If
    End Sub

    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        Try
            ' Removes the selected mapping rows. Errors are ignored, so the list keeps whatever
            ' was removed before a failure.
            For Each lvi As ListViewItem In ListViewZuordnungen.SelectedItems
                lvi.Remove()
            Next
        Catch
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        Try
            Dim einstellungsName As String = String.Empty


            ' InputBox returns an empty string on cancel, so nothing is saved. Both setting lists
            ' are still refreshed below.
            einstellungsName = InputBox(languageModule.lang_ArtikelImportConfig_Texte_GebenSieEinenNamenEin, languageModule.lang_ArtikelImportConfig_Texte_Einstellungsname)

            If einstellungsName.Length > 0 Then

                Dim list_zuordnungstring As New List(Of String)
                For Each lvi As ListViewItem In ListViewZuordnungen.Items
                    Dim zusa As zusammengefuerte = CType(lvi.Tag, zusammengefuerte)
                    ' Each mapping is stored as "caption|key;column header|index". For example,
                    ' "EAN|eanartnr;Code|2" maps field key eanartnr to file column 2.
                    list_zuordnungstring.Add(lvi.SubItems(0).Text & "|" & zusa.Datenbankfeld & ";" & lvi.SubItems(1).Text & "|" & zusa.Dateifeld)
                Next

                Dim auftragsartBestellung As String = String.Empty
                ' Select Case True picks the first checked radio button. The stored words are the
                ' ones EinstellungLaden compares, case-insensitively, when restoring the target.
                Select Case True
                    Case RadioButtonArtikeldatenbank.Checked
                        auftragsartBestellung = "artikeldatenbank"
                    Case RadioButtonSammelkorb.Checked
                        auftragsartBestellung = "sammelkorb"
                End Select

                ' ComboBoxZeichencode.Text is the shown EncodingName, which is also what
                ' EinstellungLaden compares when restoring the encoding.
                common.DateiimportEinstellungSpeichern(einstellungsName, ComboBoxZeichencode.Text, ComboBox1.Text, auftragsartBestellung, list_zuordnungstring)
            End If

            DateiimportEinstellungLaden()
            ' Startform keeps its own list of saved settings, so it is refreshed along with this
            ' form's list.
            Startform.DateiimportEinstellungLaden()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub DateiimportEinstellungLaden()
        ComboBoxGespeicherteImporte.Items.Clear()
        For Each item As String In common.DateiimportEinstellungenAuflisten
            ComboBoxGespeicherteImporte.Items.Add(item)
        Next
    End Sub

    Private Sub ComboBoxGespeicherteImporte_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxGespeicherteImporte.SelectedValueChanged
        EinstellungLaden(ComboBoxGespeicherteImporte.Text)
    End Sub

    ''' <summary>
    ''' Restores a saved setting from &lt;name&gt;.xml under the configured settings folders. It
    ''' reads root/dateiimport elements and applies the encoding, target, separator and mappings to
    ''' the form's controls. A missing file only clears the mappings. Any error is swallowed, and
    ''' mappings added before it stay in the list.
    ''' </summary>
    Private Sub EinstellungLaden(ByVal nameDerEinstellung As String)
        Try


            ListViewZuordnungen.Items.Clear()

            Dim myDateiInfo As New System.IO.FileInfo((My.Settings.OrdnerStamm) & (My.Settings.OrdnerSettings) & (My.Settings.OrdnerImporteinstellungendateien) & "\" & nameDerEinstellung & ".xml")

            If myDateiInfo.Exists Then

                Dim readerSettings As New XmlReaderSettings()
                ' DTD processing is prohibited and no resolver is set, so reading the file cannot
                ' load DTDs or external resources.
                readerSettings.DtdProcessing = DtdProcessing.Prohibit
                readerSettings.XmlResolver = Nothing
                Dim document As XDocument
                Using reader As XmlReader = XmlReader.Create(myDateiInfo.FullName, readerSettings)
                    document = XDocument.Load(reader)
                End Using

                Dim setting = From rootElem In document.Elements("root") _
                    .Elements("dateiimport") _
                    Select rootElem

                For Each xe As XElement In setting

                    Dim ts = From item In xe.Elements("zeichcodierung") _
                             Select item

                    For Each xee As XElement In ts

                        Try
                            ' The stored value is compared with each entry's EncodingName. A value
                            ' with no match leaves the current selection unchanged.
                            For i As Integer = 0 To ComboBoxZeichencode.Items.Count - 1
                                If DirectCast(ComboBoxZeichencode.Items(i), System.Text.Encoding).EncodingName = xee.Value Then
                                    ComboBoxZeichencode.SelectedIndex = i
                                End If
                            Next
                        Catch
                        End Try

                    Next

                    Dim rad = From item In xe.Elements("importfunktion") _
                              Select item

                    For Each xee2 As XElement In rad
                        ' The target must be set before mappings are added below. Checking a radio
                        ' button rebuilds the field lists, and that rebuild clears
                        ' ListViewZuordnungen.
                        Select Case xee2.Value.ToLower
                            Case "artikeldatenbank"
                                RadioButtonArtikeldatenbank.Checked = True
                            Case "sammelkorb"
                                RadioButtonSammelkorb.Checked = True
                        End Select
                    Next


                    Dim tr = From item In xe.Elements("trennzeichen") _
                             Select item

                    For Each xes As XElement In tr
                        ' Assigning the text raises ComboBox1_TextChanged, which sets
                        ' Trennzeichen, including the "TAB" translation, and re-splits the header.
                        ' When several elements exist, the last one applies.
                        ComboBox1.Text = xes.Value
                    Next
                    Dim zuso = From item In xe.Elements("zusammenfuehrungen") _
                               Select item

                    For Each xes As XElement In zuso
                        ' Each of the four values keeps its last occurrence within this
                        ' zusammenfuehrungen element and stays empty if absent. An empty index
                        ' would only fail later, during import.
                        Dim databasefeldBeschreibung As String = String.Empty
                        Dim datenbankfeldwert As String = String.Empty
                        Dim dateifeldbeschreibung As String = String.Empty
                        Dim dateifeldwert As String = String.Empty


                        Dim abb = From item In xes.Elements("datenbankfeldbeschreibung") _
                                  Select item

                        For Each abcd As XElement In abb
                            databasefeldBeschreibung = abcd.Value
                        Next

                        Dim defb = From item In xes.Elements("datenbankfeldwert") _
                                   Select item
                        For Each efg As XElement In defb
                            datenbankfeldwert = efg.Value
                        Next

                        Dim dfbb = From item In xes.Elements("dateifeldbeschreibung") _
                                   Select item

                        For Each ghi As XElement In dfbb
                            dateifeldbeschreibung = ghi.Value
                        Next

                        Dim dfwa = From item In xes.Elements("dateifeldwert") _
                                   Select item
                        For Each ijk As XElement In dfwa
                            dateifeldwert = ijk.Value
                        Next


                        Dim Spalte1 As New ListViewItem(databasefeldBeschreibung)

                        Spalte1.SubItems.Add(dateifeldbeschreibung)

                        ' The Tag is built the same way as in Button1_Click, so the import treats
                        ' loaded and hand-made mappings alike.
                        Spalte1.Tag = New zusammengefuerte(datenbankfeldwert, dateifeldwert)

                        ListViewZuordnungen.Items.Add(Spalte1)
                    Next
                Next

            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the settings file named in the combo box after a Yes confirmation, then clears the
    ''' name and refreshes both setting lists. An empty name does nothing.
    ''' </summary>
    Private Sub PictureBoxImportEinstellunLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxImportEinstellunLoeschen.Click
        If ComboBoxGespeicherteImporte.Text.Length > 0 Then
            If MsgBox(languageModule.lang_ArtikelImportConfig_Texte_EinstellungWirklichLoeschen, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                common.DateiImportEinstellungsdateiLoeschen(ComboBoxGespeicherteImporte.Text)
                ComboBoxGespeicherteImporte.Text = ""
                DateiimportEinstellungLaden()
                Startform.DateiimportEinstellungLaden()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Edits typed into the text box become the import source when it loses focus. The file-column
    ''' list is rebuilt from the edited first line, and existing mappings keep their column indices.
    ''' </summary>
    Private Sub TextBoxDateiInhalt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxDateiInhalt.LostFocus
        dateiInhalt = TextBoxDateiInhalt.Text
        DateieinstellungenLaden()
    End Sub
End Class
