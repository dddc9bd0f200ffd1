' Manages the open order on the main form: it polls the scanner on a timer, looks up prices and
' delivery availability for the order rows in the background, checks the delivery address, and
' dispatches order submission. The price check starts from the menu handler. That handler sets
' PreisLieferzeitAbfrageAktiv and disables the grid, then starts the BackgroundWorker. DoWork
' calls PreisUndLieferfaehigkeitPruefen, which reaches the grid and the dataset only through
' Me.Invoke and runs the lookup itself on the worker thread. RunWorkerCompleted clears the flag
' and saves the open order. While the flag is set, the grid's LostFocus handler does not save.
Imports System.Threading
Imports System.IO


Partial Public Class Startform
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' While the price check runs, the worker is rewriting the positions, so the save is skipped.
    ''' If saving throws, the last saved open order is reloaded instead, so the grid shows a stored
    ''' state rather than a half-written one.
    ''' </summary>
    Private Sub DataGridViewBestellpositionen_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewBestellpositionen.LostFocus
        If PreisLieferzeitAbfrageAktiv = False Then
            Try
                letzteOffeneBestellungSpeichern()
            Catch
                letzteOffeneBestellungAufrufen()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Handled = True discards every typed character, so the cost-centre box cannot be edited from
    ''' the keyboard. This method has no Handles clause, so it only runs if it is wired up with
    ''' AddHandler.
    ''' </summary>
    Private Sub TextBoxKostenstelle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Opens the scanner settings dialog modally. The tick handler below reads
    ''' My.Settings.ScannersystemAnAus, which decides whether the scanner is polled.
    ''' </summary>
    Private Sub BHT300ScannereinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BHT300ScannereinstellungenToolStripMenuItem.Click
        Dim bht300Einstellungen As New BHT300Einstellungen
        bht300Einstellungen.ShowDialog()
    End Sub

    Private Sub TimerBHT300_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBHT300.Tick

        ' The timer is stopped before the work starts so that ticks are not re-entered while the
        ' modal processing dialog is open. The Finally block restarts it only if the scanner
        ' setting is still on, so turning the setting off ends polling after the current tick.
        TimerBHT300.Stop()
        Try


            'Mengen von Scanner aktualisieren
            If My.Settings.ScannersystemAnAus = True Then
                ' The literal string "false" is treated as "no data". Any other text goes,
                ' together with the main database path, to the processing dialog.
                Dim textinfo As String = btr.AllePositionenAbrufen
                If Not textinfo = "false" Then

                    Dim scannerartikeldaten As New ScannerArtikeldatenWerdenVerarbeitet(textinfo, HauptDBFileInfo.FullName)

                    ' ShowDialog blocks, so Artikelliste is read only after the dialog has closed.
                    scannerartikeldaten.ShowDialog()
                    For Each ar As Artikel In scannerartikeldaten.Artikelliste
                        ' Articles marked "K" are added with the fixed order type "kanban". Every
                        ' other article keeps its own Artikelauftragsart.
                        Select Case ar.Artikelkennzeichen
                            Case "K" 'Kanbanartikel
                                ArtikelPositionHinzufuegen(ar.BELSAROArtikelnummer, ar.Bezeichnung, ar.Menge, ar.Lieferantenartikelnummer, ar.EAN, ar.VPE, ar.Mengeneinheit, ar.Min, ar.Max, ar.Richtmenge, ar.Lagerort, ar.Artikelkennzeichen, "kanban", "")
                            Case Else 'alle anderen Artikel
                                ArtikelPositionHinzufuegen(ar.BELSAROArtikelnummer, ar.Bezeichnung, ar.Menge, ar.Lieferantenartikelnummer, ar.EAN, ar.VPE, ar.Mengeneinheit, ar.Min, ar.Max, ar.Richtmenge, ar.Lagerort, ar.Artikelkennzeichen, ar.Artikelauftragsart, "")
                        End Select
                    Next


                    ' In the automatic scanner export mode, the positions go straight to the
                    ' export and are not stored. Otherwise each scanned article is written to the
                    ' database and the open order is saved. An exception while writing stops the
                    ' remaining articles in the loop silently, but the save still runs.
                    If My.Settings.AutomatischerExport = "Automatischer Scannerdaten BDS Export" Then
                        bdsExportAutomatisch()
                    Else
                        Try
                            For Each ar2 As Artikel In scannerartikeldaten.Artikelliste
                                ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(ar2)
                            Next
                        Catch

                        End Try

                        letzteOffeneBestellungSpeichern()
                    End If

                End If
            End If

        Catch ex As Exception
            ' Errors are only shown. The Finally block still restarts polling when the scanner
            ' setting is on.
            MsgBox(ex.Message)
        Finally
            If My.Settings.ScannersystemAnAus = True Then
                TimerBHT300.Start()
            End If

        End Try


    End Sub
#Region "Zu Behelfszwecken benötigte Module und Funbktionen"
    ''' <summary>
    ''' Per-row variant: it queries one row at a time, and only rows with a non-empty article number
    ''' whose price is null, empty or "0". Rows that already have a price are left alone.
    ''' </summary>
    Private Sub PreisUndLieferfaehigkeitPruefenALT()
        Try
            Dim Auftragsposition As Artikel
            For ii = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
                With DsLorvinixDB1

                    If .Auftragspositionen(ii).IsBELSAROArtikelnummerNull = False Then
                        If .Auftragspositionen(ii).BELSAROArtikelnummer.Length > 0 Then
                            'neue Lieferfähigkeiten hinzu.
                            If .Auftragspositionen(ii).IsPreisNull = True Then
                                Dim mengeBest As Double = 1
                                ' A quantity that is not numeric falls back to 1. For example, "3"
                                ' gives 3 and "abc" gives 1.
                                If IsNumeric(.Auftragspositionen(ii).Bestellmenge) Then
                                    mengeBest = .Auftragspositionen(ii).Bestellmenge
                                End If
                                ' Each row causes its own call to
                                ' ArtikelPreisUndVerfuegbarkeitsAbfrage. Empty text and 0 fill two
                                ' of the constructor arguments.
                                Auftragsposition = ArtikelPreisUndVerfuegbarkeitsAbfrage(New Artikel(.Auftragspositionen(ii).BELSAROArtikelnummer, .Auftragspositionen(ii).Bezeichnungkurz, .Auftragspositionen(ii).EAN, .Auftragspositionen(ii).ProduzentenArtikelnummer, "", 0, mengeBest)) 'Preis Abfrage mit dem Artikel als Übergabeparameter
                                'Update der Artikelinformationen in der Auftragsposition
                                If Not IsNothing(Auftragsposition) Then
                                    ' The reply is applied only if its article number equals the
                                    ' row's article number, so a result for a different article
                                    ' never overwrites this row.
                                    If .Auftragspositionen(ii).BELSAROArtikelnummer = Auftragsposition.BELSAROArtikelnummer Then
                                        .Auftragspositionen(ii).Preis = Auftragsposition.Preis
                                        .Auftragspositionen(ii).Preisdimension = Auftragsposition.Preisdimension
                                        .Auftragspositionen(ii).LieferbareMenge = Auftragsposition.Liefermenge 'Liefermenge
                                        .Auftragspositionen(ii).Informationen = Auftragsposition.BELSAROInformation
                                    End If

                                End If

                            ' This branch is reached only after IsPreisNull is False, because
                            ' reading Preis on a null cell of a typed row throws. "Or" evaluates
                            ' both comparisons, and both are safe on a non-null string.
                            ElseIf .Auftragspositionen(ii).Preis.Length < 1 Or .Auftragspositionen(ii).Preis = "0" Then
                                Dim mengeBest As Double = 1
                                If IsNumeric(.Auftragspositionen(ii).Bestellmenge) Then
                                    mengeBest = .Auftragspositionen(ii).Bestellmenge
                                End If
                                Auftragsposition = ArtikelPreisUndVerfuegbarkeitsAbfrage(New Artikel(.Auftragspositionen(ii).BELSAROArtikelnummer, .Auftragspositionen(ii).Bezeichnungkurz, .Auftragspositionen(ii).EAN, .Auftragspositionen(ii).ProduzentenArtikelnummer, "", 0, mengeBest)) 'Preis Abfrage mit dem Artikel als Übergabeparameter
                                'Update der Artikelinformationen in der Auftragsposition
                                If Not IsNothing(Auftragsposition) Then
                                    If .Auftragspositionen(ii).BELSAROArtikelnummer = Auftragsposition.BELSAROArtikelnummer Then
                                        .Auftragspositionen(ii).Preis = Auftragsposition.Preis
                                        .Auftragspositionen(ii).Preisdimension = Auftragsposition.Preisdimension
                                        .Auftragspositionen(ii).LieferbareMenge = Auftragsposition.Liefermenge 'Liefermenge
                                        .Auftragspositionen(ii).Informationen = Auftragsposition.BELSAROInformation
                                    End If
                                End If
                            End If
                        End If
                    End If
                End With
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works in three phases. First, on the UI thread, it collects one Artikel per row that has an
    ''' article number. Then, on the calling thread, it makes one batch lookup. Finally, on the UI
    ''' thread again, it writes prices, delivery texts and line totals back. It returns the total as
    ''' display text, the exception message if something failed, or an empty string when no row had
    ''' an article number.
    ''' </summary>
    Private Function PreisUndLieferfaehigkeitPruefen() As String
        Dim ausgabeLieferfaehigkeit As String = String.Empty

        ' This method runs on the worker thread, so grid access is marshalled through Invoke. The
        ' highlight colour of column 1 is reset for every row, and errors in doing so are ignored.
        Me.Invoke(New MethodInvoker(Sub()
        Try
            For i = 0 To DataGridViewBestellpositionen.RowCount - 1

                DataGridViewBestellpositionen.Rows(i).Cells(1).Style.BackColor = Color.Empty
            Next
        Catch

        End Try
        End Sub))

        Try


            Dim Auftragsposition As Artikel
            Dim artikelliste As New List(Of Artikel)
            Dim artikelListeMitPreis As New List(Of Artikel)
            ' Rows with a null or empty article number get a "not available" text in Preis instead
            ' of being queried. Only rows with an article number go into artikelliste.
            Me.Invoke(New MethodInvoker(Sub()
            For i = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1

                With DsLorvinixDB1
                    If .Auftragspositionen(i).IsBELSAROArtikelnummerNull = False Then
                        If .Auftragspositionen(i).BELSAROArtikelnummer.Length > 0 Then

                            'neue Lieferfähigkeiten hinzu. 


                            Dim mengeBest As Double = 1
                            ' A quantity that is not numeric falls back to 1, as in the per-row
                            ' variants.
                            If IsNumeric(.Auftragspositionen(i).Bestellmenge) Then
                                mengeBest = .Auftragspositionen(i).Bestellmenge
                            End If

                            Auftragsposition = New Artikel(.Auftragspositionen(i).BELSAROArtikelnummer, .Auftragspositionen(i).Bezeichnungkurz, .Auftragspositionen(i).EAN, .Auftragspositionen(i).ProduzentenArtikelnummer, "", 0, mengeBest)

                            artikelliste.Add(Auftragsposition)


                        Else
                            .Auftragspositionen(i).Preis = "Preis- und Lieferzeitabfrage für diesen Artikel nicht Verfügbar"
                        End If
                    Else
                        .Auftragspositionen(i).Preis = "Preis- und Lieferzeitabfrage für diesen Artikel nicht Verfügbar"
                    End If
                End With
            Next
            End Sub))
            ' When no row qualifies, nothing is looked up and ausgabeLieferfaehigkeit stays empty.
            ' The completion handler then shows an empty message box.
            If artikelliste.Count > 0 Then
                Dim TeillieferungFlag As String = String.Empty
                Dim ZiellagerortFlag As String = String.Empty
                Dim KostenstelleFlag As String = String.Empty

                ' The checkbox, the radio button and the cost-centre label are read here and
                ' reduced to fixed text flags. Teillieferung is "1" or "0". Ziellagerort is "01"
                ' for Tour, otherwise "12". Kostenstelle is the label text, or "0" when the label
                ' is empty.
                If CheckBoxTeillieferung.Checked = True Then
                    TeillieferungFlag = "1"
                Else
                    TeillieferungFlag = "0"
                End If
                If RadioButtonTour.Checked = True Then
                    ZiellagerortFlag = "01"
                Else
                    ZiellagerortFlag = "12"
                End If
                If LabelKostenstelle.Text.Length > 0 Then
                    KostenstelleFlag = LabelKostenstelle.Text
                Else
                    KostenstelleFlag = "0"
                End If

                '30.09.2015
                artikelListeMitPreis = ArtikelFunktionenAb2015.getArticleInfo_2015_02_12(artikelliste, TeillieferungFlag, ZiellagerortFlag, KostenstelleFlag, BELSARODepartment)


                Dim wertArtikel As Double = 0.0
                Me.Invoke(New MethodInvoker(Sub()
                ' Every result is compared with every row by article number. Duplicate rows of the
                ' same article therefore all receive the same price and delivery text.
                For i2 = 0 To artikelListeMitPreis.Count - 1
                    For i3 = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
                        If DsLorvinixDB1.Auftragspositionen(i3).IsBELSAROArtikelnummerNull = False AndAlso DsLorvinixDB1.Auftragspositionen(i3).BELSAROArtikelnummer = artikelListeMitPreis.Item(i2).BELSAROArtikelnummer Then
                            DsLorvinixDB1.Auftragspositionen(i3).Preis = artikelListeMitPreis(i2).Preis
                            DsLorvinixDB1.Auftragspositionen(i3).Preisdimension = artikelListeMitPreis.Item(i2).Preisdimension
                            'Liefermenge eintragen(Teillieferung)
                            Dim lieferbareMengeText As String = String.Empty
                            ' Builds one line per delivery entry. For example, quantity 5 with
                            ' unit ST gives "5 ST am " followed by the date as dd.MM.yyyy and a
                            ' CRLF. An empty LieferinformationsListe leaves the text empty.
                            For Each lief As Artikellieferinformationspositionen In artikelListeMitPreis(i2).LieferinformationsListe
                                lieferbareMengeText = lieferbareMengeText & lief.LieferbareMenge & " " & artikelListeMitPreis(i2).Mengeneinheit & " am " & lief.Lieferdatum.ToString("dd.MM.yyyy") & vbCrLf
                            Next

                            DsLorvinixDB1.Auftragspositionen(i3).LieferbareMenge = lieferbareMengeText
                            DsLorvinixDB1.Auftragspositionen(i3).Informationen = artikelListeMitPreis(i2).BELSAROInformation

                            ' The line value is Menge / Preisdimension * Preis. For example, Menge
                            ' 10, Preisdimension 100 and Preis 25 give 2.50. If any of the three
                            ' values is not numeric, PreisSumme keeps its old value and nothing is
                            ' added to the total.
                            If IsNumeric(artikelListeMitPreis(i2).Menge) And IsNumeric(artikelListeMitPreis(i2).Preisdimension) And IsNumeric(artikelListeMitPreis(i2).Preis) Then


                                Dim artikelWert As Double = (CDbl(artikelListeMitPreis(i2).Menge) / CDbl(artikelListeMitPreis(i2).Preisdimension)) * CDbl(artikelListeMitPreis(i2).Preis)
                                DsLorvinixDB1.Auftragspositionen(i3).PreisSumme = artikelWert.ToString("0.00")
                                ' The value is added once for each matching row, so two rows with
                                ' the same article both count towards the total.
                                wertArtikel = wertArtikel + artikelWert

                            End If
                        End If
                    Next

                Next
                End Sub))

                ' The total uses the "0.00" format of the current culture, the euro sign, and the
                ' localized prefix in lang_messages_Gesamtwert.
                ausgabeLieferfaehigkeit = lang_messages_Gesamtwert & wertArtikel.ToString("0.00") & " €"


            End If




        Catch ex As Exception
            ' The message box is raised from the worker thread. The same text is returned, so the
            ' completion handler shows it a second time as the result.
            MsgBox(ex.Message)
            ausgabeLieferfaehigkeit = ex.Message
        End Try

        Return ausgabeLieferfaehigkeit
    End Function

    ''' <summary>
    ''' Same selection and per-row update as PreisUndLieferfaehigkeitPruefenALT: one lookup per row,
    ''' and only for rows without a usable price.
    ''' </summary>
    Private Sub PreisUndLieferfaehigkeitPruefen2()
        Try
            Dim Auftragsposition As Artikel
            For ii = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
                With DsLorvinixDB1

                    If .Auftragspositionen(ii).IsBELSAROArtikelnummerNull = False Then
                        If .Auftragspositionen(ii).BELSAROArtikelnummer.Length > 0 Then
                            'neue Lieferfähigkeiten hinzu.
                            If .Auftragspositionen(ii).IsPreisNull = True Then
                                Dim mengeBest As Double = 1
                                If IsNumeric(.Auftragspositionen(ii).Bestellmenge) Then
                                    mengeBest = .Auftragspositionen(ii).Bestellmenge
                                End If
                                Auftragsposition = ArtikelPreisUndVerfuegbarkeitsAbfrage(New Artikel(.Auftragspositionen(ii).BELSAROArtikelnummer, .Auftragspositionen(ii).Bezeichnungkurz, .Auftragspositionen(ii).EAN, .Auftragspositionen(ii).ProduzentenArtikelnummer, "", 0, mengeBest)) 'Preis Abfrage mit dem Artikel als Übergabeparameter
                                'Update der Artikelinformationen in der Auftragsposition
                                If Not IsNothing(Auftragsposition) Then
                                    If .Auftragspositionen(ii).BELSAROArtikelnummer = Auftragsposition.BELSAROArtikelnummer Then
                                        .Auftragspositionen(ii).Preis = Auftragsposition.Preis
                                        .Auftragspositionen(ii).Preisdimension = Auftragsposition.Preisdimension
                                        .Auftragspositionen(ii).LieferbareMenge = Auftragsposition.Liefermenge 'Liefermenge
                                        .Auftragspositionen(ii).Informationen = Auftragsposition.BELSAROInformation
                                    End If

                                End If

                            ElseIf .Auftragspositionen(ii).Preis.Length < 1 Or .Auftragspositionen(ii).Preis = "0" Then
                                Dim mengeBest As Double = 1
                                If IsNumeric(.Auftragspositionen(ii).Bestellmenge) Then
                                    mengeBest = .Auftragspositionen(ii).Bestellmenge
                                End If
                                Auftragsposition = ArtikelPreisUndVerfuegbarkeitsAbfrage(New Artikel(.Auftragspositionen(ii).BELSAROArtikelnummer, .Auftragspositionen(ii).Bezeichnungkurz, .Auftragspositionen(ii).EAN, .Auftragspositionen(ii).ProduzentenArtikelnummer, "", 0, mengeBest)) 'Preis Abfrage mit dem Artikel als Übergabeparameter
                                'Update der Artikelinformationen in der Auftragsposition
                                If Not IsNothing(Auftragsposition) Then
                                    If .Auftragspositionen(ii).BELSAROArtikelnummer = Auftragsposition.BELSAROArtikelnummer Then
                                        .Auftragspositionen(ii).Preis = Auftragsposition.Preis
                                        .Auftragspositionen(ii).Preisdimension = Auftragsposition.Preisdimension
                                        .Auftragspositionen(ii).LieferbareMenge = Auftragsposition.Liefermenge 'Liefermenge
                                        .Auftragspositionen(ii).Informationen = Auftragsposition.BELSAROInformation
                                    End If
                                End If
                            End If
                        End If
                    End If
                End With
            Next
        Catch
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Runs on the worker thread. The result is kept in the form field gesamtpreisAlsAnzeige,
    ''' because RunWorkerCompleted reads it from there rather than from e.Result.
    ''' </summary>
    Private Sub BackgroundWorkerArtikelPreisUndLieferfaehigkeit_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerArtikelPreisUndLieferfaehigkeit.DoWork
        gesamtpreisAlsAnzeige = String.Empty
        gesamtpreisAlsAnzeige = PreisUndLieferfaehigkeitPruefen()

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork has finished. It clears the busy flag, hides the progress
    ''' label and bar, and re-enables the grid. Because the flag is already False, the Else branch
    ''' is always the one taken.
    ''' </summary>
    Private Sub BackgroundWorkerArtikelPreisUndLieferfaehigkeit_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerArtikelPreisUndLieferfaehigkeit.RunWorkerCompleted
        PreisLieferzeitAbfrageAktiv = False
        ToolStripLabelPreisupdate.Visible = PreisLieferzeitAbfrageAktiv
        ToolStripProgressBarPreisLiferzeit.Visible = PreisLieferzeitAbfrageAktiv
        If PreisLieferzeitAbfrageAktiv = True Then
            DataGridViewBestellpositionen.Enabled = False
        Else
            DataGridViewBestellpositionen.Enabled = True
        End If


        Try
            For i4 = 0 To DataGridViewBestellpositionen.RowCount - 1
                ' Any Preis text longer than 10 characters, such as the "not available" message,
                ' widens the column to 125 and centres its cells. An exception here or in the
                ' save, for example from a cell whose Value is Nothing, leads to the last saved
                ' open order being reloaded.
                If DataGridViewBestellpositionen.Rows(i4).Cells("Preis").Value.ToString.Length > 10 Then
                    DataGridViewBestellpositionen.Columns("Preis").Width = 125
                    DataGridViewBestellpositionen.Columns("Preis").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                End If
            Next

            letzteOffeneBestellungSpeichern()
        Catch

            letzteOffeneBestellungAufrufen()

        End Try

        ' Shows either the formatted total or the error text returned by the worker.
        MsgBox(gesamtpreisAlsAnzeige, MsgBoxStyle.OkOnly, lang_messages_GesamtAuftragswert)

    End Sub


    ''' <summary>
    ''' The flag check keeps a second click from calling RunWorkerAsync while the worker is busy,
    ''' which would throw. The flag is set before the worker starts, so the LostFocus save is
    ''' already suppressed while the update is running.
    ''' </summary>
    Private Sub ToolStripMenuItemPreisUndLieferzeitPruefen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPreisUndLieferzeitPruefen.Click
        'Artikelpreise und Lieferzeiten übermalen
        If PreisLieferzeitAbfrageAktiv = False Then
            PreisLieferzeitAbfrageAktiv = True
            ToolStripLabelPreisupdate.Visible = PreisLieferzeitAbfrageAktiv
            ToolStripProgressBarPreisLiferzeit.Visible = PreisLieferzeitAbfrageAktiv
            If PreisLieferzeitAbfrageAktiv = True Then
                DataGridViewBestellpositionen.Enabled = False
            Else
                DataGridViewBestellpositionen.Enabled = True
            End If

            BackgroundWorkerArtikelPreisUndLieferfaehigkeit.RunWorkerAsync()

        End If

    End Sub
    ''' <summary>
    ''' Validates the delivery address only when the parcel service option is selected. In every
    ''' other case it returns True. All fields are checked rather than stopping at the first
    ''' failure, so each failing field is coloured LightSalmon and each passing field is reset.
    ''' </summary>
    Private Function LieferadressePruefen() As Boolean
        Dim lieferadressenAusgabe As Boolean
        lieferadressenAusgabe = True
        If RadioButtonPaketdienst.Checked = True Then
            ' Minimum lengths: name, city and street need 2 characters, house number and contact
            ' 1, and phone 6.
            If TextBoxLiefName1.TextLength <= 1 Then
                TextBoxLiefName1.BackColor = Color.LightSalmon
                lieferadressenAusgabe = False
            Else
                TextBoxLiefName1.BackColor = Color.Empty
            End If
            If TextBoxLiefOrt.TextLength <= 1 Then
                TextBoxLiefOrt.BackColor = Color.LightSalmon
                lieferadressenAusgabe = False
            Else
                TextBoxLiefOrt.BackColor = Color.Empty
            End If
            ' The postcode needs at least 5 characters. For example, "1234" fails and "12345"
            ' passes.
            If TextBoxLiefPLZ.TextLength < 5 Then
                TextBoxLiefPLZ.BackColor = Color.LightSalmon
                lieferadressenAusgabe = False
            Else
                TextBoxLiefPLZ.BackColor = Color.Empty
            End If
            If TextBoxLiefStr.TextLength <= 1 Then
                TextBoxLiefStr.BackColor = Color.LightSalmon
                lieferadressenAusgabe = False
            Else
                TextBoxLiefStr.BackColor = Color.Empty
            End If
            If TextBoxHausnummer.TextLength < 1 Then
                TextBoxHausnummer.BackColor = Color.LightSalmon
                lieferadressenAusgabe = False
            Else
                TextBoxHausnummer.BackColor = Color.Empty
            End If
            If TextBoxKontaktName.TextLength < 1 Then
                TextBoxKontaktName.BackColor = Color.LightSalmon
                lieferadressenAusgabe = False
            Else
                TextBoxKontaktName.BackColor = Color.Empty
            End If
            If TextBoxLiefTel.TextLength <= 5 Then
                TextBoxLiefTel.BackColor = Color.LightSalmon
                lieferadressenAusgabe = False
            Else
                TextBoxLiefTel.BackColor = Color.Empty
            End If
        End If

        Return lieferadressenAusgabe
    End Function


    Private Sub ToolStripMenuItemAuftragÜbermitteln_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemAuftragÜbermitteln.Click

        ' The automatic-export setting takes precedence. Each recognised value runs its export and
        ' leaves the method. Both "Automatischer BDS Export" and the scanner-data variant call
        ' bdsExportAutomatisch.
        Select Case My.Settings.AutomatischerExport
            Case "Automatischer BDS Export"
                bdsExportAutomatisch()
                Exit Sub
            Case "Automatischer Vamos Export"
                VamosExportAutomatisch()
                Exit Sub
            Case "Automatischer Cantor Export"
                cantorExport()
                Exit Sub
            Case "Automatischer CSV BELSARO Export"
                csvExportBELSAROAutomatisch()
                Exit Sub
            Case "Automatischer Scannerdaten BDS Export"
                bdsExportAutomatisch()
                Exit Sub
        End Select


        ' Without an automatic export, the country key picks the start routine. Most keys use
        ' AuftragStartenNeu with "onlyBELSARO" and False. A key not listed here starts nothing and
        ' shows no message.
        Select Case LaenderModul.LaenderKennzeichen
            Case "Deutschland"
                AuftragStartenNeu("onlyBELSARO", False)

            Case "DeutschlandInternNeu2014"
                AuftragStartenEasyScanIntern("onlyBELSARO")
            Case "DeutschlandThemenShopMontage"
                AuftragStartenThemenShopMontage("onlyBELSARO")


            Case "BelgienSylevio"
                AuftragStartenNeu("onlyBELSARO", False)

            Case "Belgien"
                AuftragStartenNeu("onlyBELSARO", False)

            Case "Griechenland"
                AuftragStartenGriechenland("onlyBELSARO")


            Case "Niederlande"
                AuftragStartenNeu("onlyBELSARO", False)

            Case "Tschechien"
                AuftragStartenNeu("onlyBELSARO", False)


            Case "Italien"
                AuftragStartenNeu("onlyBELSARO", False)

        End Select


    End Sub

End Class
