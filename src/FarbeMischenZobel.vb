' A dialog for one article: it shows the article's details and picture, lets the user set a
' quantity in pack-size steps and a RAL value, then adds the article as an order position on the
' start form. The article passed to the constructor is changed in place. Load sets its order type,
' and the add button writes the quantity and RAL value into it before handing its fields to the
' start form and saving the open order.
Imports BelriLin.common

Public Class FarbeMischenZobel

    Private _artikel As Artikel

    Public Sub New(artikel As Artikel)
        MyBase.New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Initialisierungen nach dem InitializeComponent()-Aufruf hinzufügen.
        _artikel = artikel
    End Sub


    Private Sub ZuschnittBestellung_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The quantity starts at one pack size.
        TextBoxAnzahl.Text = _artikel.VPE


        'Info anzeigen
        LabelArtikelnummer.Text = "BELSARO Artikelnummer: " & _artikel.BELSAROArtikelnummer
        LabelBezeichnung.Text = _artikel.Bezeichnung
        LabelLiefArtNr.Text = "Prod. Art. Nr.: " & _artikel.Lieferantenartikelnummer
        LabelVPE.Text = "Gebindegröße: " & _artikel.VPE & " " & _artikel.Mengeneinheit

        'Artikelauftragsart vorbereiten
        _artikel.Artikelauftragsart = "ralfarbenZobel"

        'Bild rein
        Dim bildurl As String = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & _artikel.BELSAROArtikelnummer & ".jpg"
        ' If the picture URL can't be reached, the picture box stays empty.
        If IsURLAvail(bildurl) Then
            PictureBox1.Image = belsaro24artikelbilder(bildurl)
        End If
        LabelPostext.Visible = My.Settings.FertigungsauftragPositionstextAn
        TextBoxPostext.Visible = My.Settings.FertigungsauftragPositionstextAn


    End Sub

    Public Property ZuschnittArtikel() As Artikel
        Get
            Return _artikel
        End Get
        Set(ByVal value As Artikel)
            _artikel = value
        End Set
    End Property


    Private Sub ButtonArtikelHinzufuegen_Click(sender As Object, e As EventArgs) Handles ButtonArtikelHinzufuegen.Click

        Try

            ' IsNumeric runs before CDbl so the conversion can't throw. Values of zero or less,
            ' such as "0", only show the message.
            If IsNumeric(TextBoxAnzahl.Text) AndAlso CDbl(TextBoxAnzahl.Text) > 0 Then


                With _artikel
                    .Menge = TextBoxAnzahl.Text
                    .RALWert = TextBoxRalWert.Text
                    .BELSAROInformation = "In RAL " & TextBoxRalWert.Text
                End With
                'neu Artikel der Bestellung
                My.Forms.Startform.ArtikelPositionHinzufuegenFuerRalFarben(_artikel.BELSAROArtikelnummer, _artikel.Bezeichnung, _artikel.Menge, _artikel.Lieferantenartikelnummer, _artikel.EAN, _artikel.VPE, _artikel.Mengeneinheit, _artikel.Min, _artikel.Max, _artikel.Richtmenge, _artikel.Lagerort, _artikel.Artikelkennzeichen, _artikel.Artikelauftragsart, _artikel.ZuschnittBreite.ToString, _artikel.ZuschnittHoehe.ToString, _artikel.ZuschnittBemerkung, _artikel.BELSAROInformation, _artikel.RALWert, TextBoxPostext.Text)
                ' The open order is saved only after the position is added. Any exception shows
                ' its message and leaves the dialog open.
                OrderFunktionen.letzteOffeneBestellungSpeichern()
                Me.Close()

            Else
                MsgBox("Eingaben prüfen!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Only digits (codes 48–57) and backspace (8) are accepted, so a decimal separator or minus
    ''' sign can't be typed.
    ''' </summary>
    Private Sub TextBoxAnzahl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxAnzahl.KeyPress
        Dim keyASCII As Integer
        keyASCII = Asc(e.KeyChar)
        If ((keyASCII < 48) OrElse (keyASCII > 57)) Then
            If (keyASCII <> 8) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub LabelplusFarbe_Click(sender As Object, e As EventArgs) Handles LabelplusFarbe.Click

        ' Non-numeric text keeps the previous Menge. Example: with VPE 5, "12" becomes 17.
        If IsNumeric(TextBoxAnzahl.Text) Then _artikel.Menge = TextBoxAnzahl.Text
        _artikel.Menge += _artikel.VPE
        TextBoxAnzahl.Text = _artikel.Menge
    End Sub

    Private Sub LabelminusFarbe_Click(sender As Object, e As EventArgs) Handles LabelminusFarbe.Click

        If IsNumeric(TextBoxAnzahl.Text) Then _artikel.Menge = TextBoxAnzahl.Text
        ' The quantity can drop to zero or below, for example from 3 to -2 with VPE 5. The add
        ' button then rejects it.
        _artikel.Menge -= _artikel.VPE
        TextBoxAnzahl.Text = _artikel.Menge
    End Sub

End Class
