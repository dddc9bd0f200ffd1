''' <summary>
''' Form that receives an article through its constructor and, when the add button is clicked, joins
''' that article's master data with the typed quantity and the entered dimensions, colours, edge
''' settings and position text into one Startform call that adds an order position. After adding, it
''' saves the last open order through OrderFunktionen and closes itself. Only a numeric quantity
''' combined with an article whose Artikelkennzeichen is "S" reaches that path. The handler reads
''' the article stored by the constructor, so the form must be built through New(artikel).
''' </summary>
Public Class FertigungInnenfensterbank

    ''' <summary>
    ''' Set once in the constructor and only read afterwards, as the source of every article field
    ''' passed on when a position is added.
    ''' </summary>
    Private _artikel As Artikel

    Public Sub New(ByVal artikel As Artikel)
        InitializeComponent()

        _artikel = artikel
    End Sub
    Private Sub FertigungInnenfensterbank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ButtonHinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHinzufuegen.Click
        Try
            ' Only the quantity is checked; it is still passed on as text, and the other text
            ' boxes go through unchecked, empty or not.
            If IsNumeric(TextBoxAnzahl.Text) = True Then
                ' Any Artikelkennzeichen other than "S" falls through silently, so nothing is
                ' added, no message appears and the form stays open.
                Select Case _artikel.Artikelkennzeichen
                    Case "S"
                        Startform.ArtikelPositionHinzufuegenInnenfensterbankWerzalit(_artikel.BELSAROArtikelnummer, _
                                                                          _artikel.Bezeichnung, _
                                                                          TextBoxAnzahl.Text, _
                                                                          _artikel.Lieferantenartikelnummer, _
                                                                          _artikel.EAN, _
                                                                          _artikel.VPE, _
                                                                          _artikel.Mengeneinheit, _
                                                                          _artikel.Min, _
                                                                          _artikel.Max, _
                                                                          _artikel.Richtmenge, _
                                                                          _artikel.Lagerort, _
                                                                          "", _
                                                                          "", _
                                                                          "", _
                                                                          "", _
                                                                          TextBoxTyp.Text, _
                                                                          TextBoxFarbe.Text, _
                                                                          TextBoxAusladung.Text, _
                                                                          TextBoxForm.Text, _
                                                                          TextBoxGesamtlaenge.Text, _
                                                                          ListBoxSeitenkantentyp.Text, _
                                                                          ListBoxSeitenkantentyp.Text, _
                                                                          TextBoxPositionstext.Text, _
                                                                          ListBoxSeitenkantenfarbe.Text, _
                                                                          "")
                        ' Saving runs after the position is added, so if it throws, the catch
                        ' reports it and the form stays open although the position may already be
                        ' in the order.
                        OrderFunktionen.letzteOffeneBestellungSpeichern()
                        Me.Close()
                End Select
            Else
                MsgBox("Eingaben prüfen!")
            End If
        Catch ex As Exception
            MsgBox("Position konnte nicht hinzugefügt oder gespeichert werden: " & ex.Message)
        End Try
    End Sub
End Class
