''' <summary>
''' Shows one article's description, action price, packing unit, article number and image, prefills
''' the quantity with the VPE, and lets the user enter a quantity. The constructor stores the
''' article, and Load fills the controls from it. Enter or OK parse the text into Menge and close
''' the form, while Abbrechen or non-numeric text leave 0. Callers read Menge after the form closes.
''' </summary>
Public Class AktionsArtikelHinzufuegen

    Private _Menge As Double
    Private _Artikel As Artikel

    Public Sub New(ByVal AktionsArtikel As Artikel)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        Try
            _Artikel = AktionsArtikel
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBoxMenge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMenge.KeyPress
        Select Case Asc(e.KeyChar)
            ' Digits, backspace and the comma pass through, and every other key except Enter is
            ' swallowed, so the comma is the only decimal separator that can be typed.
            Case 48 To 57, 8, Asc(",")
                'Wenn es sich um eine Zahl oder das Backspace-Kommando handelt, überspringen
            Case Else
                If Asc(e.KeyChar) = System.Windows.Forms.Keys.Enter Then
                    'Daten als Double zur Verfügung stellen
                    If IsNumeric(TextBoxMenge.Text) Then
                        ' Val only accepts a period as the decimal point, so "2,5" becomes "2.5",
                        ' which gives 2.5.
                        _Menge = Val(Replace(TextBoxMenge.Text, ",", "."))
                    Else
                        _Menge = 0
                    End If
                    Me.Close()
                Else
                    'Taste ignorieren
                    e.Handled = True
                End If
        End Select
    End Sub

    Private Sub AktionsArtikelHinzufuegen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        ' Any failure, such as a failed image download, is swallowed, and the controls after it
        ' stay unfilled, but the cursor is still reset.
        Try
            LabelArtikelbeschreibung.Text = _Artikel.Beschreibung
            TextBoxMenge.Text = _Artikel.VPE
            LabelPreis.Text = FormatCurrency(_Artikel.Aktionspreis.ToString) 'Im Aktionsfall wird der Aktionspreis berücksichtigt
            LabelVPE.Text = _Artikel.VPE & " " & _Artikel.Mengeneinheit
            LabelArtNr.Text = _Artikel.BELSAROArtikelnummer
            PictureBoxArtikelbild.Image = New Bitmap(ArtikelFunktionen.ArtikelbilderDownload(_Artikel.Bildurl))
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        'Daten als Double zur Verfügung stellen
        If IsNumeric(TextBoxMenge.Text) Then
            _Menge = Val(Replace(TextBoxMenge.Text, ",", "."))
        Else
            _Menge = 0
        End If
        Me.Close()
    End Sub

    Private Sub ButtonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbrechen.Click
        ' Cancelling reports 0, the same value as invalid input.
        _Menge = 0
        Me.Close()
    End Sub

    Public ReadOnly Property Menge() As Double
        Get
            Return _Menge
        End Get
    End Property
End Class
