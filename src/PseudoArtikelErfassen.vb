''' <summary>
''' Dialog for entering an article by hand. The caller may preset the number through Artikelnummer
''' before showing the form. Load applies the localized captions and copies that number into the
''' text box. The add button validates the entries, passes them to Startform as a new position,
''' saves the open order and closes the dialog.
''' </summary>
Public Class PseudoArtikelErfassen
    Private _artikelnummer As String
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _artikelnummer = String.Empty
    End Sub

    Private Sub SpracheLaden()
        Me.Text = lang_PseudoartikelEingabeForm_label_name_ArtikelHinzufuegen
        Label1.Text = lang_PseudoartikelEingabeForm_label_name_Artikelnummer
        Label2.Text = lang_PseudoartikelEingabeForm_label_name_Artikelbeschreibung
        Label3.Text = lang_PseudoartikelEingabeForm_label_name_Menge
        ButtonHinzufuegen.Text = lang_PseudoartikelEingabeForm_button_name_hinzufuegen
        ButtonAbbrechen.Text = lang_PseudoartikelEingabeForm_button_name_abbrechen
    End Sub

    Private Sub PseudoArtikelErfassen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call SpracheLaden()
        ' The preset number is copied only here, so Artikelnummer must be set before the form
        ' loads or it will not appear.
        TextBoxArtikelnummer.Text = _artikelnummer
        TextBoxBeschreibung.Text = String.Empty
    End Sub

    Private Sub ButtonHinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHinzufuegen.Click
        Try

            If (IsNumeric(TextBoxMenge.Text) = True) Then

                ' And evaluates both operands. Number and description must both contain text
                ' before anything is added.
                If TextBoxArtikelnummer.TextLength > 0 And TextBoxBeschreibung.TextLength > 0 Then
                    ' Commas become points because Val reads only a point as the decimal
                    ' separator, so "2,5" gives 2.5 instead of 2. The trailing empty strings fill
                    ' the remaining parameters.
                    Startform.ArtikelPositionHinzufuegen(Trim(TextBoxArtikelnummer.Text), Trim(TextBoxBeschreibung.Text), Val(Replace(TextBoxMenge.Text, ",", ".")), "", "", "", "", "", "", "", "", "")
                    ' The order is saved only after the position is added. Any exception skips
                    ' Close, and the dialog stays open and shows the error.
                    letzteOffeneBestellungSpeichern()
                    Me.Close()
                Else
                    MsgBox(lang_messages_BitteEingabePruefenAlleFelderMuessenGefuelltSein)
                End If
            Else
                MsgBox(lang_messages_EineGueltigeMengeEingeben)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbrechen.Click
        Me.Close()
    End Sub

    Public Property Artikelnummer() As String
        Set(ByVal value As String)
            _artikelnummer = value
        End Set
        Get
            Return _artikelnummer
        End Get
    End Property
End Class
