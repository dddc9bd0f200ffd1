''' <summary>
''' Lets the user order a cut-to-size panel of an article: the article passed to the constructor is
''' shown on load, and the click handler writes the entered quantity, width, height, remark and
''' position text into that same article object. It then hands the article on to Startform as a new
''' order position, saves the last open order, and closes the form. The KeyPress handlers limit the
''' three number boxes to digits. The checkbox switches the optional position text on or off.
''' </summary>
Public Class ZuschnittBestellungFuellungen

    ''' <summary>
    ''' The one article that the form both shows and changes in place; ZuschnittArtikel exposes this
    ''' same instance.
    ''' </summary>
    Private _artikel As Artikel

    Public Sub New(ByVal artikel As Artikel)
        ' Dieser Aufruf ist für den Designer notwendig.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _artikel = artikel
    End Sub

    ''' <summary>
    ''' The marker "Z" is the only case that sets the order type to "fuellung" and enables the
    ''' quantity box; any other marker leaves both unchanged.
    ''' </summary>
    Private Sub ZuschnittBestellung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Vorbelegen aller Felder
        LabelArtikelnummer.Text = _artikel.BELSAROArtikelnummer
        LabelBezeichnung.Text = _artikel.Bezeichnung
        LabelLiefArtNr.Text = _artikel.Lieferantenartikelnummer
        ' Auftragsart  = fuellung
        Select Case _artikel.Artikelkennzeichen
            Case "Z"
                _artikel.Artikelauftragsart = "fuellung"
                TextBoxMenge.Enabled = True
        End Select
        ' Bild  laden
        Dim link As String = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & _artikel.BELSAROArtikelnummer & ".jpg"
        ' The picture is only fetched when the URL is reachable, so a missing image leaves
        ' PictureBox1 empty instead of failing the load.
        If common.IsURLAvail(link) Then
            PictureBox1.Image = common.belsaro24artikelbilder(link)
        End If
        ' Positionstext
        CheckBoxPositionstext.Checked = My.MySettings.Default.FertigungsauftragPositionstextAn
        Label3.Visible = CheckBoxPositionstext.Checked
        TextBoxPositionstext.Visible = CheckBoxPositionstext.Checked
    End Sub

    ''' <summary>
    ''' Wird ein Zuschnitt reingegeben muss er in einem Artikel
    ''' realisiert werden
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property ZuschnittArtikel() As Artikel
        Get
            Return _artikel
        End Get
        Set(ByVal value As Artikel)
            _artikel = value
        End Set
    End Property


    Private Sub ButtonArtikelHinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonArtikelHinzufuegen.Click
        Try
            ' The digit-only KeyPress filters still allow empty boxes, and IsNumeric("") is False,
            ' so this check rejects empty input.
            If IsNumeric(TextBoxMenge.Text) And IsNumeric(TextBoxBreite.Text) And IsNumeric(TextBoxHoehe.Text) Then
                ' Only articles marked "Z" are handled; for any other marker the click does
                ' nothing and the form stays open.
                Select Case _artikel.Artikelkennzeichen
                    Case "Z" ' Für Zuschnitte gibt es einen eigenen Artikelkopf
                        With _artikel
                            .Menge = CDbl(TextBoxMenge.Text)
                            .ZuschnittBreite = CInt(TextBoxBreite.Text)
                            .ZuschnittHoehe = CInt(TextBoxHoehe.Text)
                            .ZuschnittBemerkung = TextBoxBemerkung.Text
                            .Positionstext = TextBoxPositionstext.Text
                            ' Uses the raw text rather than the parsed numbers, so Breite "0500"
                            ' and Hoehe "300" give "Artikel wird zugeschnitten 0500 x 300 mm"
                            ' while ZuschnittBreite becomes 500.
                            .BELSAROInformation = "Artikel wird zugeschnitten " & TextBoxBreite.Text & " x " & TextBoxHoehe.Text & " mm"
                            ' The position is added before the order is saved, so the save sees
                            ' the new line; Close only runs if both calls succeed.
                            Startform.ArtikelPositionHinzufuegen(_artikel.BELSAROArtikelnummer, _artikel.Bezeichnung, _artikel.Menge, _artikel.Lieferantenartikelnummer, _artikel.EAN, _
                                                                 CStr(_artikel.VPE), _artikel.Mengeneinheit, _artikel.Min, _artikel.Max, _artikel.Richtmenge, _artikel.Lagerort, _artikel.Artikelkennzeichen, _
                                                                 _artikel.Artikelauftragsart, _artikel.ZuschnittBreite.ToString, _artikel.ZuschnittHoehe.ToString, _artikel.ZuschnittBemerkung, _artikel.BELSAROInformation, _artikel.Positionstext)
                        End With
                        ' Aufrufen der Funktion zum speichern in A2K.
                        OrderFunktionen.letzteOffeneBestellungSpeichern()
                        Close()
                End Select
            Else
                MsgBox("Eingaben prüfen!")
            End If
        Catch ex As Exception
            ' Errorhandler
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Accepts only codes 48 to 57 (digits 0 to 9) and 8 (backspace), so decimal separators and
    ''' minus signs are rejected. Widths are therefore whole positive numbers, matching the CInt
    ''' conversion.
    ''' </summary>
    Private Sub TextBoxBreite_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxBreite.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)

        Select Case KeyAscii
            Case Is < 48    ' Keine Ziffern
                Select Case KeyAscii
                    Case 8      ' BACKSPACE
                    Case Else
                        ' Ungültige Eingabe abweisen.
                        e.Handled = True
                End Select
            Case Is > 57    ' Nicht in der Dezimaltastatur enthalten.
                ' Ungültige Eingabe abweisen.
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBoxHoehe_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxHoehe.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)

        Select Case KeyAscii
            Case Is < 48    ' Keine Ziffern
                Select Case KeyAscii
                    Case 8      ' BACKSPACE
                    Case Else
                        ' Ungültige Eingabe abweisen.
                        e.Handled = True
                End Select
            Case Is > 57    ' Nicht in der Dezimaltastatur enthalten.
                ' Ungültige Eingabe abweisen.
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same digit filter as the width and height boxes, so Menge can only hold whole
    ''' numbers even though it is parsed with CDbl.
    ''' </summary>
    Private Sub TextBoxMenge_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMenge.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)

        Select Case KeyAscii
            Case Is < 48    ' Keine Ziffern
                Select Case KeyAscii
                    Case 8      ' BACKSPACE
                    Case Else
                        ' Ungültige Eingabe abweisen.
                        e.Handled = True
                End Select
            Case Is > 57    ' Nicht in der Dezimaltastatur enthalten.
                ' Ungültige Eingabe abweisen.
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Clearing the text on every toggle means that turning the option off and back on discards
    ''' anything typed before.
    ''' </summary>
    Private Sub CheckBoxPositionstext_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPositionstext.CheckedChanged
        TextBoxPositionstext.Text = String.Empty
        Label3.Visible = CheckBoxPositionstext.Checked
        TextBoxPositionstext.Visible = CheckBoxPositionstext.Checked

    End Sub
End Class
