''' <summary>
''' A dialog for ordering a panel article cut to size: the constructor takes the article, and Load
''' fills the labels, picture and text-option state from it. While width, height or count are typed,
''' the area is recalculated into the quantity box. The add button checks the inputs, writes them
''' onto the same article object and hands its fields to Startform as a new cut-panel position. It
''' then saves the open order through OrderFunktionen and closes. For articles whose
''' Artikelkennzeichen is not "P", Load sets no order type and the add button neither adds nor
''' closes.
''' </summary>
Public Class ZuschnittBestellungPlatten
    Dim _artikel As Artikel

    Public Sub New(ByVal artikel As Artikel)
        InitializeComponent()
        _artikel = artikel
    End Sub

    Private Sub ZuschnittBestellung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBoxAnzahl.Text = "1"
        ' Load reads the stored article, so a replacement through ZuschnittArtikel has to be set
        ' before the form is shown.
        LabelArtikelnummer.Text = _artikel.BELSAROArtikelnummer
        LabelBezeichnung.Text = _artikel.Bezeichnung
        LabelLiefArtNr.Text = _artikel.Lieferantenartikelnummer
        Select Case _artikel.Artikelkennzeichen
            Case Is = "P"
                _artikel.Artikelauftragsart = "platten"
                ' For "P" articles the order type is set here, and the quantity box is locked
                ' because its value comes only from mengeRechnen.
                TextBoxMenge.Enabled = False
            Case Else
        End Select

        Dim _url As String
        ' The picture address is built from the article number, so PIC plus the number plus .jpg
        ' under the configured root URL.
        _url = My.Settings.Belsaro24RootUrl + "/vbhpictures/PIC/PIC" + _artikel.BELSAROArtikelnummer + ".jpg"
        ' The image is fetched only if the address answers; otherwise the picture box stays empty.
        If common.IsURLAvail(_url) Then
            PictureBox1.Image = common.belsaro24artikelbilder(_url)
        End If
        CheckBoxPositionstext.Checked = My.Settings.FertigungsauftragPositionstextAn
        Label10.Visible = CheckBoxPositionstext.Checked
        TextBoxPositionstext.Visible = CheckBoxPositionstext.Checked
    End Sub

    Public Property ZuschnittArtikel As Artikel
        Get
            Return _artikel
        End Get
        Set(ByVal value As Artikel)
            _artikel = value
        End Set
    End Property

    Private Sub ButtonArtikelHinzufuegen_Click(sender As Object, e As EventArgs) Handles ButtonArtikelHinzufuegen.Click
        Try
            ' And evaluates every check. TextBoxMenge is included, so the computed area must be
            ' numeric even though it is not written to the article.
            If IsNumeric(TextBoxMenge.Text) And IsNumeric(TextBoxBreite.Text) And IsNumeric(TextBoxHoehe.Text) And IsNumeric(TextBoxAnzahl.Text) Then
                Select Case _artikel.Artikelkennzeichen
                    Case Is = "P"
                        With _artikel
                            ' Menge takes the piece count, not the area shown in TextBoxMenge.
                            .Menge = CDbl(TextBoxAnzahl.Text)
                            .ZuschnittBreite = CInt(TextBoxBreite.Text)
                            .ZuschnittHoehe = CInt(TextBoxHoehe.Text)
                            .ZuschnittBemerkung = TextBoxBemerkung.Text
                            .Positionstext = TextBoxPositionstext.Text
                            ' If neither radio button is checked, Strukturverlauf keeps the value
                            ' it already had.
                            Select Case True
                                Case RadioButton_waagrecht.Checked
                                    .Strukturverlauf = "W"
                                Case RadioButton_senkrecht.Checked
                                    .Strukturverlauf = "S"
                            End Select
                            .Richtmenge = TextBoxAnzahl.Text
                            .BELSAROInformation = "Artikel wird zugeschnitten " + TextBoxBreite.Text + " x " + TextBoxHoehe.Text + " mm"
                        End With
                        ' The position is built from the article fields just set, with the cut
                        ' sizes passed as strings.
                        Startform.ArtikelPositionHinzufuegenPlattenImZuschnitt(_artikel.BELSAROArtikelnummer, _
                                                       _artikel.Bezeichnung, _
                                                       _artikel.Menge, _
                                                       _artikel.Lieferantenartikelnummer, _
                                                       _artikel.EAN, _
                                                       CStr(_artikel.VPE), _
                                                       _artikel.Mengeneinheit, _
                                                       _artikel.Min, _
                                                       _artikel.Max, _
                                                       _artikel.Richtmenge, _
                                                       _artikel.Lagerort, _
                                                       _artikel.Artikelkennzeichen, _
                                                       _artikel.Artikelauftragsart, _
                                                       _artikel.ZuschnittBreite.ToString, _
                                                       _artikel.ZuschnittHoehe.ToString, _
                                                       _artikel.ZuschnittBemerkung, _
                                                       _artikel.BELSAROInformation, _
                                                       _artikel.Strukturverlauf, _
                                                       _artikel.Positionstext)
                        ' The order is saved and the form closed only after the position was
                        ' added. On an exception the message is shown and the form stays open.
                        OrderFunktionen.letzteOffeneBestellungSpeichern()
                        Close()
                    Case Else
                End Select
            Else
                MsgBox("Eingaben prüfen!")
            End If
        Catch ex As Exception
            ' Errors such as CInt overflowing on a very long width end up here.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TextBoxBreite_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxBreite.KeyPress
        Select Case Microsoft.VisualBasic.Asc(e.KeyChar)
            ' Character codes 48 to 57 are the digits 0 to 9; Back lets the user delete.
            Case 48 To 57, Keys.Back
            Case Else
                ' Unterdrücken ungültiger Zeichen.
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBoxHoehe_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxHoehe.KeyPress
        Select Case Microsoft.VisualBasic.Asc(e.KeyChar)
            Case 48 To 57, Keys.Back
            Case Else
                ' Unterdrücken ungültiger Zeichen.
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBoxMenge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMenge.KeyPress
        Select Case Microsoft.VisualBasic.Asc(e.KeyChar)
            Case 48 To 57, Keys.Back
            Case Else
                e.Handled = True 'Unterdrücken ungültiger Zeichen.
        End Select
    End Sub


    Private Sub mengeRechnen()
        If IsNumeric(TextBoxBreite.Text) And IsNumeric(TextBoxHoehe.Text) And IsNumeric(TextBoxAnzahl.Text) Then
            ' The area in square metres is width/1000 times height/1000 times count. For example
            ' 2000, 1000 and 3 give 2 * 1 * 3 = 6. Nothing is changed while any of the three is
            ' not numeric.
            TextBoxMenge.Text = Val(CDbl(TextBoxBreite.Text) / 1000 * (CDbl(TextBoxHoehe.Text) / 1000) * CDbl(TextBoxAnzahl.Text)).ToString("0.###0")
        End If
    End Sub

    Private Sub TextBoxHoehe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxHoehe.TextChanged
        ' Each change to height, width or count calls mengeRechnen, so the area is always from the
        ' current three values.
        mengeRechnen()
    End Sub

    Private Sub TextBoxBreite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxBreite.TextChanged
        mengeRechnen()
    End Sub

    Private Sub TextBoxAnzahl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxAnzahl.KeyPress
        Select Case Microsoft.VisualBasic.Asc(e.KeyChar)
            Case 48 To 57, Keys.Back
            Case Else
                e.Handled = True 'Unterdrücken ungültiger Zeichen.
        End Select
    End Sub

    Private Sub TextBoxAnzahl_TextChanged(sender As Object, e As EventArgs) Handles TextBoxAnzahl.TextChanged
        mengeRechnen()
    End Sub

    Private Sub RadioButton_waagrecht_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_waagrecht.CheckedChanged

    End Sub

    Private Sub CheckBoxPositionstext_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxPositionstext.CheckedChanged
        ' The text is cleared on every toggle, so text typed before hiding the box is not sent
        ' with the position.
        TextBoxPositionstext.Text = String.Empty
        Label10.Visible = CheckBoxPositionstext.Checked
        TextBoxPositionstext.Visible = CheckBoxPositionstext.Checked
    End Sub
End Class
