''' <summary>
''' A dialog that takes one Artikel, shows its numbers, pack size and picture, and lets the user set
''' a quantity and a RAL colour value before adding it as a RAL-colour position. The constructor
''' stores the article. Load fills the labels and sets the order type to "ralfarben". The plus and
''' minus labels step the quantity by the pack size (VPE). The add button writes quantity and RAL
''' value into the article, passes every field to Startform, saves the open order and closes the
''' form.
''' </summary>
Public Class FarbeMischenSikkens

    Private _artikel As Artikel
    Public Sub New(ByVal artikel As Artikel)
        InitializeComponent()
        _artikel = artikel
    End Sub


    Private Sub ZuschnittBestellung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The quantity starts at exactly one pack unit.
        TextBoxAnzahl.Text = CStr(_artikel.VPE)
        LabelArtikelnummer.Text = "BELSARO Artikelnummer: " & (_artikel.BELSAROArtikelnummer)
        LabelBezeichnung.Text = (_artikel.Bezeichnung)
        LabelLiefArtNr.Text = "Prod. Art. Nr.: " & (_artikel.Lieferantenartikelnummer)


        LabelVPE.Text = "Gebindegröße: " & (_artikel.VPE) & " " & (_artikel.Mengeneinheit)
        ' Set on load so the value passed to Startform on add is always "ralfarben".
        _artikel.Artikelauftragsart = "ralfarben"
        Dim url As String = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & _artikel.BELSAROArtikelnummer & ".jpg"
        ' The picture is only fetched when the URL answers; otherwise the PictureBox stays empty.
        If IsURLAvail(url) = True Then
            PictureBox1.Image = belsaro24artikelbilder(url)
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

    Private Sub ButtonArtikelHinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonArtikelHinzufuegen.Click
        Try
            ' AndAlso keeps CDbl from running on non-numeric text; zero or negative quantities get
            ' the "Eingaben prüfen!" message instead.
            If IsNumeric(TextBoxAnzahl.Text) AndAlso CDbl(TextBoxAnzahl.Text) > 0 Then
                With _artikel
                    .Menge = CDbl(TextBoxAnzahl.Text)
                    .RALWert = TextBoxRalWert.Text
                    .BELSAROInformation = "In RAL " & TextBoxRalWert.Text
                    Startform.ArtikelPositionHinzufuegenFuerRalFarben(_artikel.BELSAROArtikelnummer, _artikel.Bezeichnung, _artikel.Menge, _artikel.Lieferantenartikelnummer, _artikel.EAN, CStr(_artikel.VPE), _artikel.Mengeneinheit, _artikel.Min, _artikel.Max, _artikel.Richtmenge, _artikel.Lagerort, _artikel.Artikelkennzeichen, _artikel.Artikelauftragsart, _artikel.ZuschnittBreite.ToString, _artikel.ZuschnittHoehe.ToString, _artikel.ZuschnittBemerkung, _artikel.BELSAROInformation, _artikel.RALWert, TextBoxPostext.Text)
                    ' The position is added first, then the open order is saved, so the saved
                    ' order includes this item.
                    letzteOffeneBestellungSpeichern()
                    Me.Close()
                End With
            Else
                MsgBox("Eingaben prüfen!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TextBoxAnzahl_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxAnzahl.KeyPress
        Dim tastenwert As Integer

        tastenwert = Asc(e.KeyChar)
        ' Only typed digits (codes 48 to 57) and backspace (8) pass; e.Handled swallows all other
        ' keys, including comma and minus.
        Select Case tastenwert
            Case 48 To 57
            Case 8

            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub LabelplusFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelplusFarbe.Click
        ' Typed text replaces Menge first, so a text of 10 with VPE 5 becomes 15.
        If IsNumeric(TextBoxAnzahl.Text) Then _artikel.Menge = CDbl(TextBoxAnzahl.Text)
        With _artikel
            .Menge += _artikel.VPE
        End With
        TextBoxAnzahl.Text = CStr(_artikel.Menge)
    End Sub

    Private Sub LabelminusFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelminusFarbe.Click
        If IsNumeric(TextBoxAnzahl.Text) Then _artikel.Menge = CDbl(TextBoxAnzahl.Text)
        With _artikel
            ' There is no lower bound; 5 minus VPE 5 gives 0, which the add button then refuses.
            .Menge -= _artikel.VPE
        End With
        TextBoxAnzahl.Text = CStr(_artikel.Menge)
    End Sub
End Class
