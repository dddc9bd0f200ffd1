' Handles start-up and account switching of the main order form, builds the promotional article
' tiles, and adds articles to the catalogue table and order lines to the order table. On load, the
' language is set and the account is chosen in starteinstellungen. Background workers are then
' started according to LaenderKennzeichen, and the promotion worker is started in every case.
' starteinstellungen saves the catalogue in use, points HauptDBFileInfo at the chosen account's
' db.xml and reloads it, and the ArtikeldatenbankUnlesbar flag set while loading decides whether
' ArtikeldatenbankSpeichern may write it back. ArtikelAktionOnlineLaden fills the two promotion
' lists, AktionLaden shows them, and clicking a tile runs aktionsArtikelAbrufen.
Imports System.IO
Imports System.Xml
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data
Imports System.Linq
Imports System.Data.OleDb
Imports System.ComponentModel
Imports BelriLin.dsLorvinixDB
Imports BelriLin.dsLorvinixDBTableAdapters


Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per start. starteinstellungen has already shown the account dialog and set
    ''' common.BELSARO24Username and BELSAROKundennummer by the time the country switch below
    ''' reads them.
    ''' </summary>
    Private Sub Startform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'neu 25.01.2012
        languageModule.spracheEinstellen(My.Settings.EingestellteSprache)

        ' The form texts are loaded only after the language has been chosen on the line above, so
        ' they come out in that language.
        spracheLadenStartform()

        laenderEinstellungen()
        ' starteinstellungen runs before the Select below, so the country branch sees the account
        ' that was picked in its dialog.
        starteinstellungen()
        '22.06.2011 (ERST HIER von oben nach unten verlegt, denn so stand es vorher noch im Code)
        '22.06.2011 ---------
        Select Case LaenderKennzeichen
            Case "DeutschlandThemenShopMontage"
                Try
                    ' If the user name is Nothing, Length throws, and the Catch shows the message
                    ' instead of starting the worker.
                    If common.BELSARO24Username.Length > 0 Then
                        SortimenteAbfragen = True
                        ToolStripLabelPreisupdate.Visible = SortimenteAbfragen

                        ToolStripLabelPreisupdate.Text = "Sortimente werden im Hintergrund aktualisiert"
                        ToolStripProgressBarPreisLiferzeit.Visible = SortimenteAbfragen

                        BackgroundWorkerSortimenteLaden = New BackgroundWorker()
                        BackgroundWorkerSortimenteLaden.WorkerSupportsCancellation = True
                        ' The customer number goes to the worker as its argument, so the worker
                        ' does not have to read the shared field from another thread.
                        BackgroundWorkerSortimenteLaden.RunWorkerAsync(common.BELSAROKundennummer) 'Sortimente werden hier geladen
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

                ' The catalogues are listed whether or not the worker was started, for example
                ' when no user name is set.
                KatalogeNeuAuflisenInListBox()
                '22.6.2011
            Case "Deutschland"
                ' Deutschland and DeutschlandIntern start the same two workers; any other
                ' identifier, including DeutschlandInternNeu2014, starts neither of them here.
                BackgroundWorkerFertigungsartikeldaten.RunWorkerAsync()
                BackgroundWorkerLieferadressen.RunWorkerAsync()
            Case "DeutschlandIntern"
                BackgroundWorkerFertigungsartikeldaten.RunWorkerAsync()
                BackgroundWorkerLieferadressen.RunWorkerAsync()
        End Select

        ' ArtikelAktionOnlineLaden adds to these lists and never creates them, so they have to
        ' exist before the promotion worker starts.
        AktionsArtikelListe = New List(Of Artikel)
        AktionsArtikelPictureBoxListe = New List(Of PictureBox)
        ' This worker is started for every country identifier, unlike the workers in the Select
        ' above.
        BackgroundWorkerArtikelAktion.RunWorkerAsync()

    End Sub


    ''' <summary>
    ''' Every exception is swallowed by the outer Try, so a failure part-way leaves both lists
    ''' holding only the items added up to that point, and no message is shown.
    ''' </summary>
    Private Sub ArtikelAktionOnlineLaden()
        Try
            Dim ListeAnSortimenten As List(Of Sortimentenauflistung) = AuflistungAllerKatalogNamen("aktioneinlesen")

            'Nun werden nur die Aktionssortimente heraus gefiltert
            For Each ActSortiment As Sortimentenauflistung In ListeAnSortimenten

                ' A catalogue name such as "Sommer - Aktion" splits into "Sommer" and "Aktion",
                ' and the second part, trimmed and compared in upper case, marks a promotion
                ' catalogue; a name without " - " yields one part and is skipped.
                Dim Sortimentenname() As String = Split(ActSortiment.Name, " - ")
                If (Sortimentenname.Length > 1 AndAlso Sortimentenname(1).ToUpper.Trim = "Aktion".ToUpper) Then
                    'so ist es ein Aktionssortiment, mit dem etwas gemacht werden könnte
                    Dim dsLorvinixAktion As New dsLorvinixDB()
                    ' Each promotion catalogue is read into its own fresh dataset, so rows from
                    ' one catalogue never mix with those of another.
                    dsLorvinixAktion.Artikel.ReadXml(ActSortiment.KatalogPfad)

                    For i = 0 To dsLorvinixAktion.Artikel.Rows.Count - 1
                        ' Spaces are removed from the article number before the Artikel is built,
                        ' so for example "12 345" becomes "12345".
                        Dim Artikeldetails As New Artikel(Replace((dsLorvinixAktion.Artikel.Rows(i).Item("BELSARO Artikelnummer")), " ", ""), dsLorvinixAktion.Artikel.Rows(i).Item("BezeichnungKurz"))
                        Artikeldetails.Beschreibung = dsLorvinixAktion.Artikel.Rows(i).Item("BezeichnungKurz")
                        Dim VPEn As Double = 1
                        ' The packing unit stays 1 unless the column holds something numeric, for
                        ' example an empty cell.
                        If (IsNumeric(dsLorvinixAktion.Artikel.Rows(i).Item("Verpackungseinheit"))) Then
                            VPEn = dsLorvinixAktion.Artikel.Rows(i).Item("Verpackungseinheit")
                        End If
                        Artikeldetails.Menge = 1
                        Artikeldetails.VPE = VPEn
                        Artikeldetails.Mengeneinheit = dsLorvinixAktion.Artikel.Rows(i).Item("Mengeneinheit")
                        'Preisdaten fehlen
                        Dim BildURL As String
                        ' Only the Deutschland and DeutschlandThemenShopMontage identifiers get a
                        ' picture URL, which is built from the root URL setting and the article
                        ' number; any other identifier gets an empty URL.
                        Select Case LaenderKennzeichen
                            Case "Deutschland"
                                'Bild laden
                                BildURL = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & dsLorvinixAktion.Artikel.Rows(i).Item("BELSARO Artikelnummer") & ".jpg"
                            Case "DeutschlandThemenShopMontage"
                                'Bild laden
                                BildURL = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & dsLorvinixAktion.Artikel.Rows(i).Item("BELSARO Artikelnummer") & ".jpg"
                            Case Else
                                BildURL = String.Empty

                        End Select

                        Artikeldetails.Bildurl = BildURL
                        AktionsArtikelListe.Add(Artikeldetails)
                    Next
                End If
            Next

            'Danach muss das Aktionssortiment, das sich direkt abspeichert, in die aktuelle Artikelliste geladen werden.
            Dim dsAktion As New dsLorvinixDB
            ' This is the promotion file kept locally under the customer's production folder; it
            ' is read only if it exists, and it is handled the same way as the online catalogues
            ' above.
            Dim AktionsFileInfo As New FileInfo(My.Settings.OrdnerStamm + "\" + BELSAROKundennummer + My.Settings.OrdnerFertigung + "\" + "aktion.xml")
            If AktionsFileInfo.Exists Then
                dsAktion.Artikel.ReadXml(AktionsFileInfo.FullName)
                For i = 0 To dsAktion.Artikel.Rows.Count - 1
                    Dim Artikeldetails As New Artikel(Replace((dsAktion.Artikel.Rows(i).Item("BELSARO Artikelnummer")), " ", ""), dsAktion.Artikel.Rows(i).Item("BezeichnungKurz"))
                    Artikeldetails.Beschreibung = dsAktion.Artikel.Rows(i).Item("BezeichnungKurz")
                    Dim VPEn As Double = 1
                    If (IsNumeric(dsAktion.Artikel.Rows(i).Item("Verpackungseinheit"))) Then
                        VPEn = dsAktion.Artikel.Rows(i).Item("Verpackungseinheit")
                    End If
                    Artikeldetails.Menge = 1
                    Artikeldetails.VPE = VPEn
                    Artikeldetails.Mengeneinheit = dsAktion.Artikel.Rows(i).Item("Mengeneinheit")
                    'Preisdaten fehlen
                    Dim BildURL As String
                    Select Case LaenderKennzeichen
                        Case "Deutschland"
                            'Bild laden
                            BildURL = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & dsAktion.Artikel.Rows(i).Item("BELSARO Artikelnummer") & ".jpg"
                        Case "DeutschlandThemenShopMontage"
                            'Bild laden
                            BildURL = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & dsAktion.Artikel.Rows(i).Item("BELSARO Artikelnummer") & ".jpg"
                        Case Else
                            BildURL = String.Empty

                    End Select

                    Artikeldetails.Bildurl = BildURL
                    AktionsArtikelListe.Add(Artikeldetails)

                Next
            End If

            'JETZT wird die Artikelliste geupdatet:
            AktionsArtikelListe = ArtikelFunktionen.ArtikellistePreisUndVerfuegbarkeitsAbfrage(AktionsArtikelListe)
            ' The price and availability query returns a new list that replaces the old one, so
            ' the loop below works on the updated prices.
            For i2 = 0 To AktionsArtikelListe.Count - 1
                'Die VK-Preise werden hier einfach überschrieben, wenn sie geupdatet wurden
                AktionsArtikelListe.Item(i2).Aktionspreis = AktionsArtikelListe(i2).Preis

                'Bilder runterladen und in Liste speichern
                Dim Picanlegen As New PictureBox
                ' A failing download or bitmap leaves this box without a picture.
                Try
                    ' The Artikel is stored in Tag, and the shared click handler reads it back
                    ' from there to know which article was clicked.
                    Picanlegen.Image = New Bitmap(ArtikelFunktionen.ArtikelbilderDownload(AktionsArtikelListe(i2).Bildurl))
                Catch
                End Try
                Picanlegen.SizeMode = PictureBoxSizeMode.Zoom
                Picanlegen.Height = 100
                Picanlegen.Width = 100
                Picanlegen.Tag = AktionsArtikelListe(i2)
                AddHandler Picanlegen.MouseClick, AddressOf aktionsArtikelAbrufen
                AktionsArtikelPictureBoxListe.Add(Picanlegen)
            Next

        Catch

        End Try
    End Sub


    ''' <summary>
    ''' The panel is cleared first, so calling this again shows each tile once instead of adding it
    ''' a second time.
    ''' </summary>
    Private Sub AktionLaden()
        Try
            FlowLayoutPanelAktion.Controls.Clear()
            For Each PicBoxelement As PictureBox In AktionsArtikelPictureBoxListe
                FlowLayoutPanelAktion.Controls.Add(PicBoxelement)
            Next
            FlowLayoutPanelAktion.Refresh()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Both TypeOf checks guard the casts, so a click on a control without an Artikel in its Tag
    ''' does nothing.
    ''' </summary>
    Sub aktionsArtikelAbrufen(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            If TypeOf sender Is PictureBox Then
                Dim Clickedpic As PictureBox = DirectCast(sender, PictureBox)
                If (TypeOf Clickedpic.Tag Is Artikel) Then
                    Dim Artikeldata As Artikel = DirectCast(Clickedpic.Tag, Artikel)

                    'JETZT ZUSÄTZLICHE INFOABFRAGEN VORHANDLUNG
                    Me.Cursor = Cursors.WaitCursor
                    Dim AktionsArtikelHinzufuegenFenster As New AktionsArtikelHinzufuegen(Artikeldata)
                    ' The dialog is modal, and its Menge is read only after it closes; a quantity
                    ' of 0 or less adds nothing.
                    AktionsArtikelHinzufuegenFenster.ShowDialog()
                    Me.Cursor = Cursors.Default
                    If (AktionsArtikelHinzufuegenFenster.Menge > 0) Then
                        ' The 12-argument overload is used, so the line gets the fixed identifier
                        ' "L" and the order type "lager", with empty Min, Max, Richtmenge,
                        ' Lagerort and text.
                        ArtikelPositionHinzufuegen(Artikeldata.BELSAROArtikelnummer, Artikeldata.Beschreibung, AktionsArtikelHinzufuegenFenster.Menge, Artikeldata.Lieferantenartikelnummer, Artikeldata.EAN, CStr(Artikeldata.VPE), Artikeldata.Mengeneinheit, "", "", "", "", "")
                        ' The open order is saved even when the add above was refused because a
                        ' price query was running.
                        letzteOffeneBestellungSpeichern()
                    End If

                End If
            End If
        Catch ex As Exception
            ' The cursor is reset here as well, since an exception from the dialog would otherwise
            ' leave the wait cursor showing.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The combo box is cleared before it is filled, so calling this again after an account change
    ''' does not list any entry twice.
    ''' </summary>
    Sub DateiimportEinstellungLaden()
        ToolStripComboBoxVoreingestellteImporte.Items.Clear()
        For Each Einstellungsdatei As String In DateiimportEinstellungenAuflisten()
            ToolStripComboBoxVoreingestellteImporte.Items.Add(Einstellungsdatei)
        Next

    End Sub

    Private Sub Startform_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The scanner timer is stopped before the save, so no tick runs while the form is being
        ' closed.
        TimerBHT300.Stop()
        'er speichert per default halt immer nach Close.

        Try
            ' The catalogue is written on every close, even when unchanged, unless its file could
            ' not be read. A failed write also skips saving the splitter width, since both share
            ' one Try.
            ArtikeldatenbankSpeichern()

            ' The splitter width is saved here and restored in starteinstellungen, but only if it
            ' is numeric.
            My.Settings.BreiteVomSplitter = SplitContainer1.SplitterDistance


        Catch

        End Try

    End Sub

    ''' <summary>
    ''' This runs on every start and after an account change: it stops nothing itself, loads the
    ''' settings, picks the account, switches the catalogue and order, and then sets up the scanner
    ''' and the menus.
    ''' </summary>
    Private Sub starteinstellungen()
        Try

            ' A worker that is still busy is disposed of before the account data it may be using
            ' is changed; errors are shown but do not stop the rest of the setup.
            If (BackgroundWorkerArtikelAktion.IsBusy) Then
                BackgroundWorkerArtikelAktion.Dispose()
            End If
            If (BackgroundWorkerSortimenteLaden.IsBusy) Then
                BackgroundWorkerSortimenteLaden.Dispose()
            End If
            If (BackgroundWorkerArtikelPreisUndLieferfaehigkeit.IsBusy) Then
                BackgroundWorkerArtikelPreisUndLieferfaehigkeit.Dispose()
            End If

            If (BackgroundWorkerBELSARO24WarenkorbArtikelabfragen.IsBusy) Then
                BackgroundWorkerBELSARO24WarenkorbArtikelabfragen.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        'Laden der Programmeinstellungen aus der DAT-Datei
        ProgrammeinstellungenAusDateiLaden()

        Me.Text = lang_startform_titel + My.Application.Info.Version.ToString()

        xdocBausatz = New XDocument

        ' The price-query flag is cleared, which hides its label and progress bar; the order grid
        ' below is enabled according to this flag.
        PreisLieferzeitAbfrageAktiv = False
        ToolStripLabelPreisupdate.Visible = PreisLieferzeitAbfrageAktiv
        ToolStripProgressBarPreisLiferzeit.Visible = PreisLieferzeitAbfrageAktiv

        If My.Settings.RichtmengeSammelkorbAn = False Then
            DataGridViewTextBoxRichtmenge.Visible = False
        End If

        Select Case LaenderKennzeichen
            Case "DeutschlandIntern"
                ' The internal variants always take what the dialog returns, without checking that
                ' a user name was chosen, and then load the cost centres and units.
                Dim BinDickUndFett As New ZugangWaehlenBelsaroIntern
                BinDickUndFett.ShowDialog()

                common.BELSARO24Username = BinDickUndFett._username
                common.BELSARO24Userpass = BinDickUndFett._userpass
                common.BELSAROKundennummer = BinDickUndFett._Kundennummer

                Me.GroupBox1.Enabled = True
                Me.GroupBox3.Enabled = True
                ToolStripDropDownButton1.Enabled = True
                ToolStripDropDownButton5.Enabled = True
                ToolStrip2.Enabled = True

                Me.LaberZugang.Text = BinDickUndFett._Name + " - " + common.BELSAROKundennummer

                common.KundennameAusKundenzugang = BinDickUndFett._Name

                KostenstellenUndMengeneinheitenLaden()
            Case "DeutschlandInternNeu2014"
                Dim BinDickUndFett As New ZugangWaehlenBelsaroIntern
                BinDickUndFett.ShowDialog()

                common.BELSARO24Username = BinDickUndFett._username
                common.BELSARO24Userpass = BinDickUndFett._userpass
                common.BELSAROKundennummer = BinDickUndFett._Kundennummer

                Me.GroupBox1.Enabled = True
                Me.GroupBox3.Enabled = True
                ToolStripDropDownButton1.Enabled = True
                ToolStripDropDownButton5.Enabled = True
                ToolStrip2.Enabled = True

                Me.LaberZugang.Text = BinDickUndFett._Name + " - " + common.BELSAROKundennummer

                common.KundennameAusKundenzugang = BinDickUndFett._Name

                KostenstellenUndMengeneinheitenLaden()

            Case Else
                Dim BinDickUndFett As New ZugangWaehlen
                Dim AnzahlAnZugaengen As Integer
                ' The dialog is shown only if at least one stored account exists; with none, the
                ' form's controls are disabled and no user is shown.
                AnzahlAnZugaengen = BinDickUndFett.getAnzahlDerZugaenge()

                If AnzahlAnZugaengen > 0 Then
                    BinDickUndFett.ShowDialog()

                    ' An empty user name means the dialog was closed without a choice, which locks
                    ' the same controls as having no account at all.
                    If (BinDickUndFett._username.Length > 0) Then

                        common.BELSARO24Username = BinDickUndFett._username
                        common.BELSARO24Userpass = BinDickUndFett._userpass
                        common.BELSAROKundennummer = BinDickUndFett._Kundennummer
                        ' Only this branch sets the department; the internal variants leave it as
                        ' it was.
                        common.BELSARODepartment = BinDickUndFett._companycode

                        Me.GroupBox1.Enabled = True
                        Me.GroupBox3.Enabled = True
                        ToolStripDropDownButton1.Enabled = True
                        ToolStripDropDownButton5.Enabled = True
                        ToolStrip2.Enabled = True

                        Me.LaberZugang.Text = BinDickUndFett._Name + " - " + common.BELSAROKundennummer
                        common.KundennameAusKundenzugang = BinDickUndFett._Name

                        ' Only this branch fills in the default delivery address; the internal
                        ' variants load the cost centres instead.
                        LieferadressenStandardWaehlen()
                    Else
                        'Wenn Er neu startet und alles offen lässt:
                        Me.GroupBox1.Enabled = False
                        Me.GroupBox3.Enabled = False
                        ToolStripDropDownButton1.Enabled = False
                        ToolStripDropDownButton5.Enabled = False
                        ToolStrip2.Enabled = False
                        Me.LaberZugang.Text = lang_messages_KeinBenutzerGewaehlt
                    End If
                Else
                    'Wenn Er neu startet und alles offen lässt:
                    Me.GroupBox1.Enabled = False
                    Me.GroupBox3.Enabled = False
                    ToolStripDropDownButton1.Enabled = False
                    ToolStripDropDownButton5.Enabled = False
                    ToolStrip2.Enabled = False
                    Me.LaberZugang.Text = lang_messages_KeinBenutzerGewaehlt
                End If
        End Select


        ' The catalogue in use is saved, as on close, before the chosen account's catalogue replaces
        ' it.
        If HauptDBFileInfo IsNot Nothing Then ArtikeldatenbankSpeichern()
        ' The path has the form OrdnerStamm\customer number\db.xml, so for example "C:\Daten" and
        ' "4711" give C:\Daten\4711\db.xml.
        HauptDBFileInfo = New FileInfo(My.Settings.OrdnerStamm + "\" + common.BELSAROKundennummer + "\" + "db.xml")


        If My.Settings.ScannersystemAnAus Then

            ' The scanner reader is created only when the scanner system is on; the timer start
            ' below checks the same setting. Run again after an account change, the previous reader
            ' first lets go of the port, so that only one reader takes the scanner's characters.
            If btr IsNot Nothing AndAlso btr.MitComPortVerbunden Then btr.ComPortVerbindungtrennen()
            ' The new reader is kept in btr, which is later read through the scanner timer started
            ' below.
            btr = New BHT300Read

        End If
        ' The last open order is restored before the catalogue is loaded.
        letzteOffeneBestellungAufrufen()
        ArtikeldatenbankLaden()
        Me.RadioButtonTour.Checked = True
        Me.CheckBoxTeillieferung.Checked = True
        ' The order grid is locked while a price and delivery-time query is running, because such
        ' a query changes its rows.
        If PreisLieferzeitAbfrageAktiv = True Then
            Me.DataGridViewBestellpositionen.Enabled = False
        Else
            Me.DataGridViewBestellpositionen.Enabled = True
        End If

        If IsNumeric(My.Settings.BreiteVomSplitter) Then
            SplitContainer1.SplitterDistance = My.Settings.BreiteVomSplitter
        End If
        ' OrdnerBilder and OrdnerFirmenLogo are appended with no separator, so each setting has to
        ' start with a backslash. FullName gives the path with the system's separators, which Mono's
        ' image loading needs.
        FirmenlogoPfad = New IO.FileInfo(My.Settings.OrdnerStamm & "\" & common.BELSAROKundennummer & My.Settings.OrdnerBilder & My.Settings.OrdnerFirmenLogo & "\logo.jpg").FullName
        ' These two menu items depend on the account just chosen, so they are set only after the
        ' account switch.
        ToolStripMenuItemPreisUndLieferzeitPruefen.Enabled = AbfrageObPreisabfrageErlaubt()
        BELSAROZugangsdatenToolStripMenuItem.Enabled = AbfrageObNochWeiterBELSARO24ZugangsdatenMoeglichsind()

        If My.Settings.ScannersystemAnAus Then
            TimerBHT300.Start()
        End If

        ' The import presets are listed anew for the current account at the end of every setup.
        DateiimportEinstellungLaden()
    End Sub

    ''' <summary>
    ''' The flag is reset first, so a successful read allows saving again after an earlier failure.
    ''' </summary>
    Sub ArtikeldatenbankLaden()
        Try
            ArtikeldatenbankUnlesbar = False
            ' If the file does not exist, the table is left as it is and the flag stays False, so
            ' the next save creates the file from the current rows.
            If HauptDBFileInfo.Exists Then
                ' The table is cleared first because ReadXml adds rows to the existing ones, which
                ' would mix two accounts' catalogues.
                DsLorvinixDB1.Artikel.Clear()
                DsLorvinixDB1.Artikel.ReadXml(HauptDBFileInfo.FullName)
            End If

        Catch ex As Exception
            ' Setting the flag stops ArtikeldatenbankSpeichern from overwriting the unreadable
            ' file with the table's present contents.
            ArtikeldatenbankUnlesbar = True
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the catalogue to its file, unless that file could not be read when it was loaded.
    ''' </summary>
    Private Sub ArtikeldatenbankSpeichern()
        If Not ArtikeldatenbankUnlesbar Then DsLorvinixDB1.Artikel.WriteXml(HauptDBFileInfo.FullName)
    End Sub

    Private Sub LieferadressenStandardWaehlen()
        Dim StandardLieferadresse As Lieferadresse = StandardLieferadresseLaden()

        ' A delivery address whose ID is not numeric gets a cost centre of "0".
        If IsNumeric(StandardLieferadresse.ID) Then
            LabelKostenstelle.Text = StandardLieferadresse.ID
        Else
            LabelKostenstelle.Text = 0
        End If

        TextBoxLiefName1.Text = StandardLieferadresse.Name
        TextBoxLiefName2.Text = StandardLieferadresse.Name2
        TextBoxLiefOrt.Text = StandardLieferadresse.Ort
        TextBoxLiefPLZ.Text = StandardLieferadresse.PLZ
        TextBoxLiefStr.Text = StandardLieferadresse.Strasse
        TextBoxHausnummer.Text = StandardLieferadresse.Hausnummer
        TextBoxLiefLand.Text = StandardLieferadresse.Land
        ' The phone box is cleared, so a number left from a previous account does not carry over.
        TextBoxLiefTel.Text = ""

        ' For this identifier, the address is also written into the order remark as four lines:
        ' name, street, postcode and town, and country.
        If (LaenderKennzeichen = "DeutschlandThemenShopMontage") Then
            TextBoxAuftragsbemerkung.Text = (StandardLieferadresse.Name + vbCrLf + StandardLieferadresse.Strasse + vbCrLf + StandardLieferadresse.PLZ + " " + StandardLieferadresse.Ort + vbCrLf + StandardLieferadresse.Land)
        End If

    End Sub

    Sub ArtikelInDatenbankHinzufuegen(Artikeldaten As Artikel)
        Dim Ergebnisrowsarray() As DataRow
        ' Each single quote in the number is doubled, so an apostrophe in it cannot end the string
        ' literal in the filter expression.
        Ergebnisrowsarray = DsLorvinixDB1.Artikel.Select("[BELSARO Artikelnummer] = '" + Replace(Artikeldaten.BELSAROArtikelnummer, "'", "''") + "'")

        ' A row is added only if no row has this article number yet; a duplicate is skipped
        ' without any message.
        If Ergebnisrowsarray.Length < 1 Then
            '22.7.2011 ----------
            'Einfügen der Aufruf der MEngeheiten, die Englische müssen zunächst in deutsche übersetzt werden:
            DsLorvinixDB1.Artikel.AddArtikelRow(Artikeldaten.EigeneArtikelnummer,
                                                  Artikeldaten.BELSAROArtikelnummer,
                                                  Artikeldaten.Lieferantenartikelnummer,
                                                  Artikeldaten.VPE,
                                                  common.MengeneinheitAuslesenLangbezeichnung(Artikeldaten.Mengeneinheit),
                                                  Artikeldaten.Bezeichnung,
                                                  Artikeldaten.Bezeichnung,
                                                  "",
                                                  ArtikelFunktionen.VorschaubildAlsByteArry(Artikeldaten.BELSAROArtikelnummer),
                                                  Artikeldaten.EAN, Artikeldaten.Artikelkennzeichen, Artikeldaten.Lagerort, Artikeldaten.Min, Artikeldaten.Max, Artikeldaten.Richtmenge, Artikeldaten.Lieferantenartikelnummer2, Artikeldaten.Kategorie, Artikeldaten.Produktgruppe, Artikeldaten.Position)

        End If
    End Sub

    ''' <summary>
    ''' This works like ArtikelInDatenbankHinzufuegen, but stores the unit as given and swallows
    ''' every error, so a failed add is not reported.
    ''' </summary>
    Sub ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikeldaten As Artikel)
        Try
            Dim Ergebnisrowsarray() As DataRow
            Ergebnisrowsarray = DsLorvinixDB1.Artikel.Select("[BELSARO Artikelnummer] = '" + Replace(Artikeldaten.BELSAROArtikelnummer, "'", "''") + "'")

            If Ergebnisrowsarray.Length < 1 Then
                DsLorvinixDB1.Artikel.AddArtikelRow(Artikeldaten.EigeneArtikelnummer, Artikeldaten.BELSAROArtikelnummer, Artikeldaten.Lieferantenartikelnummer, Artikeldaten.VPE, Artikeldaten.Mengeneinheit, Artikeldaten.Bezeichnung, Artikeldaten.Bezeichnung, "", ArtikelFunktionen.VorschaubildAlsByteArry(Artikeldaten.BELSAROArtikelnummer), Artikeldaten.EAN, Artikeldaten.Artikelkennzeichen, Artikeldaten.Lagerort, Artikeldaten.Min, Artikeldaten.Max, Artikeldaten.Richtmenge, Artikeldaten.Lieferantenartikelnummer2, Artikeldaten.Kategorie, Artikeldaten.Produktgruppe, Artikeldaten.Position)
            End If
        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Every row with exactly the same article number (case-sensitive) gets the quantity added; for
    ''' example, 5 already in the order plus 3 gives 8, and no new row is added.
    ''' </summary>
    Sub ArtikelPositionHinzufuegenDoppelteWerdenSummiert(BELSAROArtikelnummer As String, Bezeichnung As String, Menge As Double, ProdArtNr As String, EAN As String, VPE As String, MngE As String, Min As String, Max As String, Richtmenge As String, Lagerort As String, Artikelpositionstext As String)
        If Not PreisLieferzeitAbfrageAktiv Then
            'Zusatzcheck eingefügt, da es schon Fälle gab
            Dim Artikelliegtbereitsvor As Boolean = False
            For i = 0 To DsLorvinixDB1.Auftragspositionen.Count - 1
                If DsLorvinixDB1.Auftragspositionen(i).BELSAROArtikelnummer = BELSAROArtikelnummer Then
                    DsLorvinixDB1.Auftragspositionen(i).Bestellmenge = DsLorvinixDB1.Auftragspositionen(i).Bestellmenge + Menge
                    Artikelliegtbereitsvor = True
                End If
            Next

            ' A new row is added only when no match was found, with the fixed identifier "L" and
            ' the order type "lager", like the 12-argument ArtikelPositionHinzufuegen.
            If Not Artikelliegtbereitsvor Then
                DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, "", Bezeichnung, Menge, "", "", "", "", "", "", VPE, MngE, "", "", "", Min, Max, Richtmenge, Lagerort, "L", "lager",
                                                                       "", "", "", "", "", "", "", "", "", "", "",
                                                                       "", "", "", "", "", "", "", "", "", "", "", Artikelpositionstext)
            End If
        Else
            ' While a price query is running, the line is refused and only a message is shown.
            MsgBox(lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet, vbOKOnly)
        End If

    End Sub

    ''' <summary>
    ''' This always adds a new row, even when the article is already in the order.
    ''' </summary>
    Sub ArtikelPositionHinzufuegen(BELSAROArtikelnummer As String, Bezeichnung As String, Menge As Double, ProdArtNr As String, EAN As String, VPE As String, MngE As String, Min As String, Max As String, Richtmenge As String, Lagerort As String, Artikelpositionstext As String)
        If Not PreisLieferzeitAbfrageAktiv Then

            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, "", Bezeichnung, Menge, "", "", "", "", "", "", VPE, MngE, "", "", "", Min, Max, Richtmenge, Lagerort, "L", "lager",
                                                                       "", "", "", "", "", "", "", "", "", "", "",
                                                                       "", "", "", "", "", "", "", "", "", "", "", Artikelpositionstext)
        Else
            MsgBox(lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet, vbOKOnly)
        End If

    End Sub

    ''' <summary>
    ''' This works like the 12-argument overload, but the caller supplies the identifier and the
    ''' order type instead of "L" and "lager".
    ''' </summary>
    Sub ArtikelPositionHinzufuegen(BELSAROArtikelnummer As String, Bezeichnung As String, Menge As Double, ProdArtNr As String, EAN As String, VPE As String, MngE As String, Min As String, Max As String, Richtmenge As String, Lagerort As String, Artikelkennzeichen As String, Artikelauftragsart As String, Artikelpositionstext As String)
        If Not PreisLieferzeitAbfrageAktiv Then

            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, "", Bezeichnung, Menge, "", "", "", "", "", "", VPE, MngE, "", "", "", Min, Max, Richtmenge, Lagerort, Artikelkennzeichen, Artikelauftragsart,
                                       "", "", "", "", "", "", "", "", "", "", "",
                                       "", "", "", "", "", "", "", "", "", "", "", Artikelpositionstext)
        Else
            MsgBox(lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet, vbOKOnly)
        End If

    End Sub

    ''' <summary>
    ''' Only this overload fills the remark, width and height columns, which the other overloads
    ''' leave empty.
    ''' </summary>
    Sub ArtikelPositionHinzufuegen(BELSAROArtikelnummer As String, Bezeichnung As String, Menge As Double, ProdArtNr As String, EAN As String, VPE As String, MngE As String, Min As String, Max As String, Richtmenge As String, Lagerort As String, Artikelkennzeichen As String, Artikelauftragsart As String, Breite As String, Hoehe As String, Artikelzusatzbemerkung As String, Artikelpositionstext As String)
        If Not PreisLieferzeitAbfrageAktiv Then

            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, "", Bezeichnung, Menge, "", "", "", "", "", "", VPE, MngE, Artikelzusatzbemerkung, Breite, Hoehe, Min, Max, Richtmenge, Lagerort, Artikelkennzeichen, Artikelauftragsart,
                                       "", "", "", "", "", "", "", "", "", "", "",
                                       "", "", "", "", "", "", "", "", "", "", "", Artikelpositionstext)
        Else
            MsgBox(lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet, vbOKOnly)
        End If

    End Sub

End Class
