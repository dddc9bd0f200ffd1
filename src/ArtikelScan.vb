' Shows a dialog that looks up articles by a typed or scanned number and adds the chosen one, with
' a quantity, as an order position on the start form. A lookup first filters the start form's
' shared binding source, then tries a helper for 21-character numbers, then a country-specific
' query whose results are also passed to the start form's database method, and puts the hits in
' the list box. Selecting an entry fills the labels and the quantity box, or hands the article to
' a cutting or colour-mixing dialog and closes this one. Adding reads those labels back, passes
' them to Startform.ArtikelPositionHinzufuegen and saves the last open order. The caller name
' given to the constructor decides whether Enter in the quantity box adds a position or only
' stores the article for AusgewaehlterArtikel.
Imports System.Windows.Forms

Public Class ArtikelScan

    ''' <summary>
    ''' With no caller name, the form acts as if opened from the start form, so Enter in the
    ''' quantity box adds a position directly.
    ''' </summary>
    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        _zurueckgebeneForm = _Startform
    End Sub

    ''' <summary>
    ''' The name is compared in TextBoxMenge_KeyPress: "BestellungImZuschnitt" makes Enter store the
    ''' article and close, and any name other than the start form value adds a position.
    ''' </summary>
    Public Sub New(zurueckgebeneForm As String)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        _zurueckgebeneForm = zurueckgebeneForm
    End Sub

    ''' <summary>
    ''' Set by both constructors before Load runs and read only in TextBoxMenge_KeyPress.
    ''' </summary>
    Dim _zurueckgebeneForm As String = String.Empty

    Const _Startform As String = "Startform"

    ''' <summary>
    ''' Returned through AusgewaehlterArtikel. Only the Enter path for "BestellungImZuschnitt" sets
    ''' it, and the close button resets it to Nothing.
    ''' </summary>
    Private _Artikel As Artikel

    ''' <summary>
    ''' Set only under the two Belgian country codes and passed as its own argument when the add
    ''' button builds the position. Selecting an article under another code leaves the previous
    ''' value.
    ''' </summary>
    Private _tempMengeneinheit As String = String.Empty

    ''' <summary>
    ''' Copies the localized captions from the language globals onto the labels and buttons. Load
    ''' calls it first.
    ''' </summary>
    Private Sub spracheEinstellen()
        Label2.Text = lang_artikelHinzufuegenForm_label_name_artikelnummer
        Label4.Text = lang_artikelHinzufuegenForm_label_name_artikelAuswahlbox
        Label6.Text = lang_artikelHinzufuegenForm_label_name_belsaroArtikelnummer
        Label3.Text = lang_artikelHinzufuegenForm_label_name_produzentenArtikelnummer
        Label1.Text = lang_artikelHinzufuegenForm_label_name_verpackungseinheit
        Label5.Text = lang_artikelHinzufuegenForm_label_name_bestellmenge

        ButtonSearch.Text = lang_artikelHinzufuegenForm_button_name_suchen
        ButtonArtikelHinzufuegen.Text = lang_artikelHinzufuegenForm_button_name_hinzufuegen
    End Sub

    ''' <summary>
    ''' Only the "Niederlande" code changes anything: it hides the article picture. Other codes keep
    ''' the designer setting.
    ''' </summary>
    Private Sub LaenderEinstellung()

        Select Case LaenderKennzeichen
            Case "Niederlande"
                PictureBoxArtikelbild.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Clears the detail fields and keeps adding and quantity entry disabled until ArtikelAbrufen
    ''' finds at least one article.
    ''' </summary>
    Private Sub ArtikelScan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        spracheEinstellen()
        LaenderEinstellung()
        ToolStripProgressBar1.Visible = False
        LabelBELSAROArtikelnummer.Text = String.Empty
        LabelProduzentenArtikelnummer.Text = String.Empty
        LabelVerpackungseinheit.Text = String.Empty
        TextBoxMenge.Text = String.Empty

        ButtonArtikelHinzufuegen.Enabled = False
        TextBoxMenge.Enabled = False

    End Sub

    ''' <summary>
    ''' Looks up only on Enter with a non-empty number. The progress bar is shown around the
    ''' synchronous call, and the catch hides it again if the lookup throws.
    ''' </summary>
    Private Sub TextBoxArtikelnummer_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxArtikelnummer.KeyUp
        Try
            If TextBoxArtikelnummer.TextLength > 0 Then
                If e.KeyCode = Keys.Enter Then
                    ToolStripProgressBar1.Visible = True
                    Call ArtikelAbrufen()
                    ToolStripProgressBar1.Visible = False
                End If
            End If

        Catch ex As Exception
            ToolStripProgressBar1.Visible = False
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tries three sources in order and stops at the first that yields articles: the filtered
    ''' binding source, the 21-character helper, then the country query. On a hit the input is
    ''' cleared, the first entry is selected and adding is enabled. With no hit the input shows the
    ''' not-found message.
    ''' </summary>
    Private Sub ArtikelAbrufen()

        ListBoxArtikelauswahl.Items.Clear()
        Dim listeNeueArtikel As New List(Of Artikel)

        Try
            ' Single quotes are doubled so the input can sit inside the filter literal: 12'3
            ' becomes the pattern '*12''3*'. The wildcards on both sides match the number anywhere
            ' in any of the three columns.
            Startform.BindingSourceFilter.Filter = String.Format("[EAN] LIKE '*{0}*' OR [Produzenten Artikelnummer] LIKE '*{0}*' OR [BELSARO Artikelnummer] LIKE '*{0}*'", TextBoxArtikelnummer.Text.Replace("'", "''"))

            ' Enumerating the binding source gives DataRowView items for the rows that pass the
            ' filter. Rows of another type are skipped, and a row whose field reads throw is
            ' dropped by the empty inner catch. The outer catch keeps whatever was collected and
            ' moves on to the fallbacks.
            For Each drv As DataRowView In Startform.BindingSourceFilter

                Try
                    If TypeOf drv.Row Is dsLorvinixDB.ArtikelRow Then
                        Dim artikelRow As dsLorvinixDB.ArtikelRow = drv.Row
                        Dim artikel As New Artikel(artikelRow.BELSARO_Artikelnummer, artikelRow.BezeichnungKurz, artikelRow.EAN, artikelRow.Produzenten_Artikelnummer, artikelRow.Mengeneinheit, artikelRow.Verpackungseinheit, artikelRow.Artikelbild)
                        ' The marker is not a constructor argument. It is set afterwards because
                        ' the selection handler branches on it.
                        artikel.Artikelkennzeichen = artikelRow.Artikelkennzeichen
                        listeNeueArtikel.Add(artikel)
                    End If

                Catch

                End Try
            Next
        Catch

        End Try

        ' Used only when the local filter found nothing and the input is exactly 21 characters
        ' long. Its result replaces the empty list.
        If listeNeueArtikel.Count < 1 And TextBoxArtikelnummer.TextLength = 21 Then

            listeNeueArtikel = common.ArtikelAbrufenFuerWinkhausArtikel(TextBoxArtikelnummer.Text)

        End If
        ' Reached when both earlier sources came up empty. Each country code calls its own query,
        ' and every article returned goes to ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext
        ' on the start form. An unlisted code leaves the list empty.
        If listeNeueArtikel.Count < 1 Then

            Select Case LaenderModul.LaenderKennzeichen
                Case "Deutschland"
                    listeNeueArtikel = ArtikelFunktionen.ArtikelInformationsAbfrage(TextBoxArtikelnummer.Text)

                    For Each Artikel In listeNeueArtikel
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel)
                    Next

                Case "DeutschlandInternNeu2014"
                    listeNeueArtikel = ArtikelFunktionen.ArtikelInformationsAbfrage(TextBoxArtikelnummer.Text)

                    For Each Artikel In listeNeueArtikel
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel)
                    Next

                Case "DeutschlandThemenShopMontage"
                    listeNeueArtikel = ArtikelFunktionen.ArtikelInformationsAbfrage(TextBoxArtikelnummer.Text)

                    For Each Artikel In listeNeueArtikel
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel)
                    Next

                Case "DeutschlandIntern"
                    listeNeueArtikel = ArtikelFunktionen.ArtikelInformationsAbfrage(TextBoxArtikelnummer.Text)

                    For Each Artikel In listeNeueArtikel
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel)
                    Next
                Case "BelgienSylevio"
                    listeNeueArtikel = ArtikelFunktionen.ArtikelInformationsAbfrageBelgienSylevio(TextBoxArtikelnummer.Text)

                    For Each Artikel In listeNeueArtikel
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel)
                    Next
                Case "Belgien"
                    listeNeueArtikel = ArtikelFunktionen.ArtikelInformationsAbfrageBelgien(TextBoxArtikelnummer.Text)

                    For Each Artikel In listeNeueArtikel
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel)
                    Next
                Case "Griechenland"
                    listeNeueArtikel = ArtikelFunktionen.ArtikelInformationsAbfrageGriechenland(TextBoxArtikelnummer.Text)

                    For Each Artikel In listeNeueArtikel
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel)
                    Next
                Case "Niederlande"
                    listeNeueArtikel = ArtikelFunktionen.ArtikelInformationsAbfrageNiederlande(TextBoxArtikelnummer.Text)

                    For Each Artikel In listeNeueArtikel
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel)
                    Next

                Case "England"
                    listeNeueArtikel = ArtikelFunktionen.ArtikelInformationsAbfrageEngland(TextBoxArtikelnummer.Text)

                    For Each Artikel In listeNeueArtikel
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel)
                    Next

                Case "Italien"
                    listeNeueArtikel = ArtikelFunktionen.ArtikelInformationsAbfrageItalien(TextBoxArtikelnummer.Text)

                    For Each Artikel In listeNeueArtikel
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel)
                    Next

                Case "Tschechien"
                    listeNeueArtikel = ArtikelFunktionen.ArtikelInformationsAbfrageTschechien(TextBoxArtikelnummer.Text)

                    For Each Artikel In listeNeueArtikel
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel)
                    Next
            End Select
        End If

        For i = 0 To listeNeueArtikel.Count - 1

            ListBoxArtikelauswahl.Items.Add(listeNeueArtikel(i))

        Next

        ' The items are Artikel objects, so the box shows their Bezeichnung.
        ' ListBoxArtikelauswahl.Text later returns that text as the position's description.
        ListBoxArtikelauswahl.DisplayMember = "Bezeichnung"

        If ListBoxArtikelauswahl.Items.Count > 0 Then
            TextBoxArtikelnummer.Text = String.Empty
            ' Setting SelectedIndex raises SelectedValueChanged. That handler fills the labels and
            ' may open a follow-up dialog and close this form.
            ListBoxArtikelauswahl.SelectedIndex = 0
            ButtonArtikelHinzufuegen.Enabled = True
            TextBoxMenge.Enabled = True
        Else

            ' An unknown number can be captured as a pseudo article only when the setting allows
            ' it. The number is handed to that dialog before the input is cleared.
            If My.Settings.PseudoArtikeleingabeZulassen Then

                If MsgBox(lang_messages_ArtikelnummerInbekanntMoechtenSieDenArtikelDennochHinzufuegen, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    Dim pseudoArtikel As New PseudoArtikelErfassen
                    pseudoArtikel.Artikelnummer = TextBoxArtikelnummer.Text
                    pseudoArtikel.ShowDialog()
                    TextBoxArtikelnummer.Text = ""
                Else

                    TextBoxArtikelnummer.Text = lang_messages_ArtikelnummerNichtGefunden

                End If
            End If

            ' Whatever the answer, the input ends up showing the not-found message. It is selected
            ' so the next scan replaces it.
            TextBoxArtikelnummer.Text = lang_messages_ArtikelnummerNichtGefunden
            TextBoxArtikelnummer.SelectAll()
            ButtonArtikelHinzufuegen.Enabled = False
            TextBoxMenge.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Routes on Artikelkennzeichen. Z and P ask whether the article should be cut and, on yes,
    ''' open the matching cutting dialog modally and close this form. R and A open a colour-mixing
    ''' dialog and close. K only marks the label so the add handlers use the kanban call.
    ''' </summary>
    Private Sub ListBoxArtikelauswahl_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxArtikelauswahl.SelectedValueChanged
        Dim Artikel As Artikel = ListBoxArtikelauswahl.SelectedItem
        ' Cleared first, so a code left from the previous selection, or a declined cutting prompt,
        ' falls back to the normal add path.
        LabelArtikelkennzeichen.Text = ""
        Select Case Artikel.Artikelkennzeichen
            Case "Z"
                If MsgBox(lang_messages_SieHabenEinenZuschnittartikelGewaehlt + vbCrLf + lang_messages_MochtenSieDenArtikelZuschneidenLassen, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    LabelArtikelkennzeichen.Text = "Z"
                    Dim bestellungimzuschnitt As New ZuschnittBestellungFuellungen(Artikel)
                    bestellungimzuschnitt.ShowDialog()
                    Me.Close()
                End If

            Case "R"
                Dim sikkens As New FarbeMischenSikkens(Artikel)
                sikkens.ShowDialog()
                Me.Close()

            Case "A"
                Dim zobel As New FarbeMischenZobel(Artikel)
                zobel.ShowDialog()
                Me.Close()

            Case "K"
                LabelArtikelkennzeichen.Text = "K"

            Case "P"
                If MsgBox(lang_messages_SieHabenEinenZuschnittartikelGewaehlt + vbCrLf + lang_messages_MochtenSieDenArtikelZuschneidenLassen, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    LabelArtikelkennzeichen.Text = "P"
                    Dim bestellungimzuschnitt As New ZuschnittBestellungPlatten(Artikel)
                    bestellungimzuschnitt.ShowDialog()
                    Me.Close()
                End If

            Case Else
                LabelArtikelkennzeichen.Text = ""
        End Select

        ' The add handlers take these label texts as the position's article numbers, so they must
        ' stay in step with the selection.
        LabelBELSAROArtikelnummer.Text = Artikel.BELSAROArtikelnummer
        LabelProduzentenArtikelnummer.Text = Artikel.Lieferantenartikelnummer


        ' The unit label differs per country. With VPE 10 and Mengeneinheit Stk, "Deutschland"
        ' shows "10 Stk", "Niederlande" shows "10" and other codes show "Stk". This text is passed
        ' on as an argument of the position.
        Select Case LaenderModul.LaenderKennzeichen
            Case "Deutschland"
                LabelVerpackungseinheit.Text = Artikel.VPE & " " & Artikel.Mengeneinheit

            Case "DeutschlandThemenShopMontage"
                LabelVerpackungseinheit.Text = Artikel.VPE & " " & Artikel.Mengeneinheit

            Case "Niederlande"
                LabelVerpackungseinheit.Text = Artikel.VPE
            Case "BelgienSylevio"
                LabelVerpackungseinheit.Text = Artikel.Mengeneinheit
                _tempMengeneinheit = Artikel.Mengeneinheit

            Case "Belgien"
                LabelVerpackungseinheit.Text = Artikel.Mengeneinheit
                _tempMengeneinheit = Artikel.Mengeneinheit

            Case Else
                LabelVerpackungseinheit.Text = Artikel.Mengeneinheit
        End Select

        ' The quantity is prefilled with the packaging unit, so adding without editing orders that
        ' amount.
        TextBoxMenge.Text = Artikel.VPE
        PictureBoxArtikelbild.Image = ArtikelFunktionen.VorschaubildVonBytesZuBild(Artikel.Artikelbild)

    End Sub

    ''' <summary>
    ''' Builds the position from the labels and quantity box, not from the Artikel object. IsNumeric
    ''' checks the raw text, and commas are then replaced because Val reads only a period as the
    ''' decimal separator: "2,5" becomes "2.5" and gives 2.5.
    ''' </summary>
    Private Sub ButtonArtikelHinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonArtikelHinzufuegen.Click

        If IsNumeric(TextBoxMenge.Text) Then

            ' K positions get the two extra "K" and "kanban" arguments. Belgian codes pass
            ' _tempMengeneinheit, and other codes pass the position text as the last argument.
            Select Case LabelArtikelkennzeichen.Text

                Case "K"
                    Startform.ArtikelPositionHinzufuegen(LabelBELSAROArtikelnummer.Text, ListBoxArtikelauswahl.Text, Val(Replace(TextBoxMenge.Text, ",", ".")), LabelProduzentenArtikelnummer.Text, "", LabelVerpackungseinheit.Text, "", "", "", "", "", "K", "kanban", "")
                Case Else
                    Select Case LaenderModul.LaenderKennzeichen
                        Case "BelgienSylevio"
                            Startform.ArtikelPositionHinzufuegen(LabelBELSAROArtikelnummer.Text, ListBoxArtikelauswahl.Text, Val(Replace(TextBoxMenge.Text, ",", ".")), LabelProduzentenArtikelnummer.Text, "", LabelVerpackungseinheit.Text, _tempMengeneinheit, "", "", "", "", "")
                        Case "Belgien"
                            Startform.ArtikelPositionHinzufuegen(LabelBELSAROArtikelnummer.Text, ListBoxArtikelauswahl.Text, Val(Replace(TextBoxMenge.Text, ",", ".")), LabelProduzentenArtikelnummer.Text, "", LabelVerpackungseinheit.Text, _tempMengeneinheit, "", "", "", "", "")
                        Case Else
                            Startform.ArtikelPositionHinzufuegen(LabelBELSAROArtikelnummer.Text, ListBoxArtikelauswahl.Text, Val(Replace(TextBoxMenge.Text, ",", ".")), LabelProduzentenArtikelnummer.Text, "", LabelVerpackungseinheit.Text, "", "", "", "", "", TextBoxPositionstext.Text)

                    End Select
            End Select

            ' The last open order is saved after every added position.
            Call OrderFunktionen.letzteOffeneBestellungSpeichern()

        Else
            MsgBox(lang_messages_BitteRichtigeMengeEingeben)

        End If

        ' Both branches return focus to the number box, ready for the next scan.
        TextBoxArtikelnummer.Focus()

    End Sub


    ''' <summary>
    ''' Filters keystrokes. Enter (13) adds or returns the article, while backspace (8), comma (44)
    ''' and digits pass through. Every other key is swallowed through e.Handled. The filter does not
    ''' limit how many commas are typed, so IsNumeric is still checked.
    ''' </summary>
    Private Sub TextBoxMenge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMenge.KeyPress

        Dim KeyAscii As Int32 = CInt(Asc(e.KeyChar))

        Select Case KeyAscii
            Case 13
                If IsNumeric(TextBoxMenge.Text) Then

                    ' This path does not branch on the country code, so outside the kanban case
                    ' the unit argument is always empty.
                    Select Case _zurueckgebeneForm

                        Case _Startform
                            Select Case LabelArtikelkennzeichen.Text

                                Case "K"
                                    Startform.ArtikelPositionHinzufuegen(LabelBELSAROArtikelnummer.Text, ListBoxArtikelauswahl.Text, Val(Replace(TextBoxMenge.Text, ",", ".")), LabelProduzentenArtikelnummer.Text, "", LabelVerpackungseinheit.Text, "", "", "", "", "", "K", "kanban", "")
                                Case Else
                                    Startform.ArtikelPositionHinzufuegen(LabelBELSAROArtikelnummer.Text, ListBoxArtikelauswahl.Text, Val(Replace(TextBoxMenge.Text, ",", ".")), LabelProduzentenArtikelnummer.Text, "", LabelVerpackungseinheit.Text, "", "", "", "", "", TextBoxPositionstext.Text)
                            End Select

                            Call OrderFunktionen.letzteOffeneBestellungSpeichern()

                        Case "BestellungImZuschnitt"

                            ' Only the number and description are kept, not the quantity. The
                            ' caller reads the article through AusgewaehlterArtikel after the form
                            ' closes.
                            _Artikel = New Artikel(LabelBELSAROArtikelnummer.Text, ListBoxArtikelauswahl.Text)

                            Me.Close()

                        Case Else
                            Startform.ArtikelPositionHinzufuegen(LabelBELSAROArtikelnummer.Text, ListBoxArtikelauswahl.Text, Val(Replace(TextBoxMenge.Text, ",", ".")), LabelProduzentenArtikelnummer.Text, "", LabelVerpackungseinheit.Text, "", "", "", "", "", TextBoxPositionstext.Text)
                            Call OrderFunktionen.letzteOffeneBestellungSpeichern()
                    End Select

                Else
                    MsgBox(lang_messages_BitteRichtigeMengeEingeben)

                End If

                TextBoxArtikelnummer.Focus()

            Case 8

            Case 44

            Case Asc("0") To Asc("9")

            Case Else
                e.Handled = True
        End Select

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' Resets the returned article, so a caller reading AusgewaehlterArtikel after cancelling
        ' gets Nothing.
        _Artikel = Nothing
        Me.Close()
    End Sub

    Private Sub PictureBoxArtikelbild_DoubleClick(sender As Object, e As EventArgs) Handles PictureBoxArtikelbild.DoubleClick
        ' Opens the large picture only when an article is selected and its number label has been
        ' filled.
        If ListBoxArtikelauswahl.SelectedItems.Count > 0 AndAlso LabelBELSAROArtikelnummer.Text <> String.Empty Then

            Dim artikelbildAnzeigen As New ArtikelbildAnzeigen(LabelBELSAROArtikelnummer.Text, ListBoxArtikelauswahl.Text)
            artikelbildAnzeigen.ShowDialog()

        End If
    End Sub


    ''' <summary>
    ''' The form position and the screen-space mouse position, both captured at mouse-down on the
    ''' tool strip, drive the drag.
    ''' </summary>
    Protected StartLocation As Point
    Protected StartDragLocation As Point


    Private Sub ToolStrip2_MouseDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles ToolStrip2.MouseDown
        If e.Button = MouseButtons.Left Then
            StartLocation = Me.Location
            ' The point is converted to screen coordinates because the form moves under the cursor
            ' while dragging.
            StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip2_MouseMove(ByVal sender As Object, _
           ByVal e As System.Windows.Forms.MouseEventArgs) _
           Handles ToolStrip2.MouseMove
        If e.Button = MouseButtons.Left Then
            Dim location As New Point(e.X, e.Y)
            location = Me.PointToScreen(location)
            ' Moves the form by the mouse's screen offset since mouse-down. With the form at
            ' 100,100 and the mouse at 300,200 at the start, a mouse at 310,195 puts the form at
            ' 110,95.
            Me.Location = New Point( _
                 StartLocation.X + location.X - StartDragLocation.X, _
                 StartLocation.Y + location.Y - StartDragLocation.Y)
        End If
    End Sub


    ''' <summary>
    ''' Runs the same lookup as Enter in the number box, but without the check for empty input.
    ''' </summary>
    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click

        Try
            ToolStripProgressBar1.Visible = True
            Call ArtikelAbrufen()
            ToolStripProgressBar1.Visible = False
        Catch ex As Exception
            ToolStripProgressBar1.Visible = False
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Stays Nothing unless the Enter path for "BestellungImZuschnitt" ran.
    ''' </summary>
    Public ReadOnly Property AusgewaehlterArtikel() As Artikel
        Get
            Return _Artikel
        End Get
    End Property

    Private Sub TextBoxMenge_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxMenge.MouseClick

    End Sub
End Class
