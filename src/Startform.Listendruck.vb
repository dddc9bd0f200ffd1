' Prints two lists through PrintDocument page handlers: the order positions with a header, and an
' article list with a barcode per row. It also handles the form's delivery-address, settings and
' start-up actions. Both page handlers switch the Graphics to millimetre world units, draw a
' header, rows taken from a counter kept on the form, and a footer. They then request another page
' while that counter is below the total. Because the counters and page numbers are form state,
' each print run needs them reset before its first page; the barcode list does this in its
' BeginPrint handler. The country code in LaenderModul selects the header block, column titles,
' row format and footer of the position list.
Imports System.IO

Partial Public Class Startform
    Inherits System.Windows.Forms.Form


    ' BELSARO-Variablen für Sortimentsabfrage
    ' für den Druck

    ' für den Druck der Barcodeliste

    ' für die Bestellungs- und die Lieferscheinnummer

    Private Sub PrintDocumentListe_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentListe.PrintPage
        ' Draws one page of the order position list; the print system calls it again while
        ' HasMorePages is True. It reads the position counter, the total and both page numbers
        ' from the form and advances the counter and the page number, so these must be set before
        ' the first page is printed.
        Dim grafik As Graphics
        Dim schriftgroesse As Font
        Dim schriftgrosskursiv As Font
        Dim schriftgrosskursiv5 As Font

        Dim schriftgrosskursiv4 As Font

        Dim bemerkungmehrzeilig As StringFormat
        Dim textfeld As RectangleF
        Dim Linie As Pen
        Dim LinieLeicht As Pen


        grafik = e.Graphics

        ' Standardeinheit umstellen
        ' Millimetres as world units, since Mono places text and pictures without PageUnit.
        grafik.PageUnit = GraphicsUnit.Point
        ' The scale factor 72/25.4 is about 2.835, so x = 150 lands 425.2 points from the page
        ' origin.
        grafik.Transform = New Drawing2D.Matrix(72 / 25.4, 0, 0, 72 / 25.4, 0, 0)

        ' The sizes are in millimetres to match the world unit set above.
        schriftgroesse = New Font("Arial", 7, FontStyle.Regular, GraphicsUnit.World)
        schriftgrosskursiv5 = New Font("Arial", 5, FontStyle.Regular, GraphicsUnit.World)
        schriftgrosskursiv4 = New Font("Arial", 4, FontStyle.Regular, GraphicsUnit.World)
        schriftgrosskursiv = New Font("Arial", 3, FontStyle.Regular, GraphicsUnit.World)
        bemerkungmehrzeilig = New StringFormat(StringFormatFlags.LineLimit)

        ' Pen widths are in world units too: 0.5 mm for the title rule and 0.2 mm for the row
        ' separators.
        Linie = New Pen(Color.Black, 0.5)
        LinieLeicht = New Pen(Color.Gray, 0.2)


        ' Sonderbedingung für die einzelnen Länder

        Select Case LaenderModul.LaenderKennzeichen
            ' Each country code has its own header block. The two internal codes print order
            ' number, commission, customer number and remark in 10 mm steps from y = 35.
            Case "DeutschlandIntern"
                '        * hier ist das logo easyScan drin
                ' hier wird der Kopf für den Kunden ausgedruckt
                textfeld = New RectangleF(10, 15, 130, 10)
                grafik.DrawString("Decklatt", schriftgroesse, Brushes.Black, textfeld)
                textfeld = New RectangleF(10, 35, 190, 10)
                grafik.DrawString("Auftragsnummer:" & ControlChars.Tab & BELSAROAuftragsnummer, schriftgrosskursiv5, Brushes.Black, textfeld)
                textfeld = New RectangleF(10, 45, 190, 10)
                grafik.DrawString("Kommission:" & ControlChars.Tab & TextBoxKommission.Text, schriftgrosskursiv5, Brushes.Black, textfeld)
                textfeld = New RectangleF(10, 55, 190, 10)
                grafik.DrawString("Kundennummer:" & ControlChars.Tab & BELSAROKundennummer, schriftgrosskursiv5, Brushes.Black, textfeld)
                textfeld = New RectangleF(10, 65, 190, 10)
                grafik.DrawString("Kundenname:" & ControlChars.Tab & KundennameAusKundenzugang, schriftgrosskursiv5, Brushes.Black, textfeld)

                ' The remark box is 15 mm high, so a longer remark is clipped at its edge instead
                ' of pushing the rows down.
                textfeld = New RectangleF(10, 75, 190, 15)
                grafik.DrawString(TextBoxAuftragsbemerkung.Text, schriftgrosskursiv5, Brushes.Black, textfeld)
            ' Same as the block above without the customer name line, so the remark moves up to y
            ' = 65.
            Case "DeutschlandInternNeu2014"
                '* Hier ist das logo easyScan in den Programmkopf verbannt
                ' hier wird der Kopf für den Kunden ausgedruckt
                textfeld = New RectangleF(10, 15, 130, 10)
                grafik.DrawString("Decklatt", schriftgroesse, Brushes.Black, textfeld)
                textfeld = New RectangleF(10, 35, 190, 10)
                grafik.DrawString("Auftragsnummer:" & ControlChars.Tab & BELSAROAuftragsnummer, schriftgrosskursiv5, Brushes.Black, textfeld)
                textfeld = New RectangleF(10, 45, 190, 10)
                grafik.DrawString("Kommission:" & ControlChars.Tab & TextBoxKommission.Text, schriftgrosskursiv5, Brushes.Black, textfeld)
                textfeld = New RectangleF(10, 55, 190, 10)
                grafik.DrawString("Kundennummer:" & ControlChars.Tab & BELSAROKundennummer, schriftgrosskursiv5, Brushes.Black, textfeld)

                textfeld = New RectangleF(10, 65, 190, 10)
                grafik.DrawString(TextBoxAuftragsbemerkung.Text, schriftgrosskursiv5, Brushes.Black, textfeld)
            Case "Deutschland"
                ' Eine Verschiebung ist hier notwendig, weil die Auftragsnummer und Lieferscheinnummer wegfällt
                Try
                    textfeld = New RectangleF(10, 15, 190, 10)
                    ' DruckerBestellungJaNein only adds a fixed prefix in front of the commission
                    ' title.
                    If DruckerBestellungJaNein Then
                        grafik.DrawString("BELSARO BESTELLUNG - " & TextBoxKommission.Text, schriftgroesse, Brushes.Black, textfeld)
                    Else
                        grafik.DrawString(TextBoxKommission.Text, schriftgroesse, Brushes.Black, textfeld)
                    End If

                    textfeld = New RectangleF(10, 30, 190, 15)
                    grafik.DrawString(TextBoxAuftragsbemerkung.Text, schriftgrosskursiv5, Brushes.Black, textfeld)

                    ' Mitteilung über die Lieferanschrift und des Wunschlieferdatums (optionaler Druck)
                    If My.Settings.WunschlieferdatumDrucken = True Then
                        textfeld = New RectangleF(10, 45, 190, 10)
                        ' The date uses the fixed pattern dd.MM.yyyy whatever the current culture
                        ' is, for example 03.11.2024.
                        grafik.DrawString(lang_startform_label_name_wunschliefertermin & " : " & DateTimePickerWunschLiefertermin.Value.ToString("dd.MM.yyyy"), schriftgrosskursiv4, Brushes.Black, textfeld)
                    End If
                Catch

                End Try

            Case "DeutschlandThemenShopMontage"
                ' Eine Verschiebung ist hier notwendig, weil die Auftragsnummer und Lieferscheinnummer wegfällt
                Try
                    textfeld = New RectangleF(10, 15, 190, 10)
                    grafik.DrawString(TextBoxKommission.Text, schriftgroesse, Brushes.Black, textfeld)

                    textfeld = New RectangleF(10, 30, 190, 15)
                    grafik.DrawString(TextBoxAuftragsbemerkung.Text, schriftgrosskursiv5, Brushes.Black, textfeld)

                    ' Mitteilung über die Lieferanschrift und des Wunschlieferdatums (optionaler Druck)
                    If My.Settings.WunschlieferdatumDrucken = True Then
                        textfeld = New RectangleF(10, 45, 190, 10)
                        grafik.DrawString(lang_startform_label_name_wunschliefertermin & " : " & DateTimePickerWunschLiefertermin.Value.ToString("dd.MM.yyyy"), schriftgrosskursiv4, Brushes.Black, textfeld)
                    End If
                Catch

                End Try
            ' Unlike the Deutschland branch, this one has no Try and never prints the requested
            ' delivery date.
            Case Else
                textfeld = New RectangleF(10, 15, 190, 10)
                If DruckerBestellungJaNein Then
                    grafik.DrawString("BELSARO ORDER - " & TextBoxKommission.Text, schriftgroesse, Brushes.Black, textfeld)
                Else
                    grafik.DrawString(TextBoxKommission.Text, schriftgroesse, Brushes.Black, textfeld)
                End If

                textfeld = New RectangleF(10, 30, 190, 15)
                grafik.DrawString(TextBoxAuftragsbemerkung.Text, schriftgrosskursiv5, Brushes.Black, textfeld)
        End Select

        ' Es folgen der Reihe nach alle Sonderfälle

        If LaenderModul.LaenderKennzeichen = "DeutschlandIntern" Then
            Dim bargen = New interleaved25
            bargen.Groesse = 2

            ' Code für den Logoslieferschein

            Dim Barcode As Bitmap
            Dim logosauftragsnummer As String
            logosauftragsnummer = Trim(BELSAROAuftragsnummer)
            ' The trimmed number is left-padded with zeros to eight characters and then prefixed
            ' with "01". For example, "12345" becomes "00012345" and then "0100012345". A number
            ' longer than eight characters is kept whole, which gives a longer code.
            If logosauftragsnummer.Length < 8 Then
                Do Until logosauftragsnummer.Length = 8
                    logosauftragsnummer = "0" + logosauftragsnummer
                Loop
            End If
            logosauftragsnummer = "01" + logosauftragsnummer

            Barcode = bargen.getBarcodeBitmap(logosauftragsnummer, False)

            ' The bitmap is mapped at 96 pixels per inch: a barcode 300 pixels wide is drawn 79.4
            ' mm wide at x = 135.
            grafik.DrawImage(Barcode, 135, 15, Barcode.Width * 25.4F / 96, Barcode.Height * 25.4F / 96)

            ' Ende Code für den Logoslieferschein 
        ElseIf My.Settings.FirmenlogoAn = True Then


            Dim firmenlogo As Bitmap
            Dim laengeauslichstift As Integer
            Dim hoeheauslichstift As Integer

            ' A missing logo file is skipped without a message, and the header is printed without
            ' a logo.
            If New FileInfo(FirmenlogoPfad).Exists Then

                firmenlogo = Image.FromFile(FirmenlogoPfad)

                ' Width and height are in pixels. The world unit is millimetres, and an image is drawn
                ' at 96 pixels per inch unless a size is given. Small lorvinix
                ' are drawn unscaled at 150/10 mm.
                If firmenlogo.Width <= 180 And firmenlogo.Height <= 140 Then
                    grafik.DrawImage(firmenlogo, 150, 10, firmenlogo.Width * 25.4F / 96, firmenlogo.Height * 25.4F / 96)
                ElseIf firmenlogo.Width >= firmenlogo.Height + 40 Then
                    hoeheauslichstift = CType(((firmenlogo.Height / firmenlogo.Width) * 50), Integer)
                    grafik.DrawImage(firmenlogo, 150, 10, 50, hoeheauslichstift)
                Else
                    ' Lorvinix that are not clearly wider than tall are fixed at 30 mm high. Example:
                    ' a 300 x 300 logo is drawn 30 x 30 mm.
                    laengeauslichstift = CType(((firmenlogo.Width / firmenlogo.Height) * 30), Integer)
                    grafik.DrawImage(firmenlogo, 150, 10, laengeauslichstift, 30)

                End If

            End If

        End If

        'Einfügen der Titel und Kopftexte

        Select Case LaenderModul.LaenderKennzeichen
            ' Setting the counter to the total makes the row loop draw nothing and ends the job
            ' after this page, so this country prints only the cover sheet.
            Case "DeutschlandIntern"
                DruckerPositionszaehler = DruckerPositionGesamtAnzahl
            ' No column titles are printed here, although the rows below still use five columns.
            Case "DeutschlandInternNeu2014"

            Case "Niederlande"
                grafik.DrawString(lang_Drucken_Menge, schriftgrosskursiv4, Brushes.Black, 10, 55)
                grafik.DrawString(lang_Drucken_Artikelnummer, schriftgrosskursiv4, Brushes.Black, 30, 55)
                grafik.DrawString(lang_Drucken_Bezeichnung, schriftgrosskursiv4, Brushes.Black, 70, 55)
                grafik.DrawLine(Linie, 10, 61, 200, 61)
            Case "Italien"
                grafik.DrawString(lang_Drucken_Menge, schriftgrosskursiv4, Brushes.Black, 10, 55)
                grafik.DrawString(lang_Drucken_Artikelnummer, schriftgrosskursiv4, Brushes.Black, 30, 55)
                grafik.DrawString(lang_Drucken_Bezeichnung, schriftgrosskursiv4, Brushes.Black, 70, 55)

                ' Italy prints the producer article number in the 150 mm column where other
                ' countries show price and price unit.
                grafik.DrawString(lang_Drucken_ProduzentenArtikelnummer, schriftgrosskursiv4, Brushes.Black, 150, 55)
                grafik.DrawLine(Linie, 10, 61, 200, 61)

            Case Else
                grafik.DrawString(lang_Drucken_Menge, schriftgrosskursiv4, Brushes.Black, 10, 55)
                grafik.DrawString(lang_Drucken_Artikelnummer, schriftgrosskursiv4, Brushes.Black, 30, 55)
                grafik.DrawString(lang_Drucken_Bezeichnung, schriftgrosskursiv4, Brushes.Black, 70, 55)
                grafik.DrawString(lang_Drucken_Preis, schriftgrosskursiv4, Brushes.Black, 150, 55)
                grafik.DrawString(lang_Drucken_Preiseinheit, schriftgrosskursiv4, Brushes.Black, 170, 55)
                grafik.DrawLine(Linie, 10, 61, 200, 61)

        End Select
        ' Kopf als Überschrift jeder Seite

        ' Für Gesamtbemerkung als Header in jedem Papierausdruck
        Dim bemerkungpositioncounter As Integer = 0

        ' There are twenty passes, but the test below allows at most 19 rows. Slots 0 to 18 put
        ' the last row at y = 245 mm, above the footer at 265.
        For positioncounter = 0 To 19

            ' Once remark rows have used slots, later passes fail this test and do not advance the
            ' counter, so those positions start the next page. For example, a remark row in slot 0
            ' raises the offset to 5, so only passes 1 to 13 print, filling slots 6 to 18.
            If positioncounter < 19 - bemerkungpositioncounter Then

                ' Both checks keep the index inside the position table. If the total exceeds the
                ' table's row count, the counter still advances but nothing is drawn.
                If DruckerPositionGesamtAnzahl > DruckerPositionszaehler Then
                    If DruckerPositionszaehler < DsLorvinixDB1.Auftragspositionen.Rows.Count Then
                        ' The description box is 9 mm high, one row slot, so a long
                        ' short-description is clipped at its edge.
                        textfeld = New RectangleF(70, Convert.ToSingle(10 * (positioncounter + bemerkungpositioncounter) + 65), 70, 9)
                        Select Case LaenderModul.LaenderKennzeichen
                            Case "Niederlande"
                                ' For these branches y depends on positioncounter alone, since the
                                ' remark offset stays zero outside the 2014 internal branch.
                                grafik.DrawLine(LinieLeicht, 10, (10 * positioncounter) + 74, 200, (10 * positioncounter) + 74)

                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Bestellmenge.ToString, schriftgrosskursiv4, Brushes.Black, 10, Convert.ToSingle(10 * positioncounter + 65))
                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).BELSAROArtikelnummer, schriftgrosskursiv4, Brushes.Black, 30, Convert.ToSingle(10 * positioncounter + 65))
                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Bezeichnungkurz, schriftgrosskursiv4, Brushes.Black, textfeld)
                            Case "Italien"
                                grafik.DrawLine(LinieLeicht, 10, (10 * positioncounter) + 74, 200, (10 * positioncounter) + 74)

                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Bestellmenge.ToString, schriftgrosskursiv4, Brushes.Black, 10, Convert.ToSingle(10 * positioncounter + 65))
                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).BELSAROArtikelnummer, schriftgrosskursiv4, Brushes.Black, 30, Convert.ToSingle(10 * positioncounter + 65))
                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Bezeichnungkurz, schriftgrosskursiv4, Brushes.Black, textfeld)
                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).ProduzentenArtikelnummer(), schriftgrosskursiv4, Brushes.Black, 150, Convert.ToSingle(10 * positioncounter + 65))

                            Case "DeutschlandInternNeu2014"
                                ' The match is exact and case-sensitive: only "lager" prints a
                                ' plain row, and any other value prints as a remark row.
                                Select Case DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Artikelauftragsart
                                    Case "lager"
                                        grafik.DrawLine(LinieLeicht, 10, (10 * (positioncounter + bemerkungpositioncounter)) + 74, 200, (10 * (positioncounter + bemerkungpositioncounter)) + 74)

                                        grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Bestellmenge.ToString, schriftgrosskursiv4, Brushes.Black, 10, Convert.ToSingle(10 * (positioncounter + bemerkungpositioncounter) + 65))
                                        grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).BELSAROArtikelnummer, schriftgrosskursiv4, Brushes.Black, 30, Convert.ToSingle(10 * (positioncounter + bemerkungpositioncounter) + 65))
                                        grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Bezeichnungkurz, schriftgrosskursiv4, Brushes.Black, textfeld)
                                        grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Preis, schriftgrosskursiv4, Brushes.Black, 150, Convert.ToSingle(10 * (positioncounter + bemerkungpositioncounter) + 65))
                                        grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Preisdimension, schriftgrosskursiv4, Brushes.Black, 170, Convert.ToSingle(10 * (positioncounter + bemerkungpositioncounter) + 65))

                                    Case Else
                                        'Gesamtbemerkung erlaubt bis zu 4 Zeilen
                                        textfeld = New RectangleF(70, Convert.ToSingle(10 * (positioncounter + bemerkungpositioncounter) + 65), 70, 55)

                                        grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Bestellmenge.ToString, schriftgrosskursiv4, Brushes.Black, 10, Convert.ToSingle(10 * (positioncounter + bemerkungpositioncounter) + 65))
                                        grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).BELSAROArtikelnummer, schriftgrosskursiv4, Brushes.Black, 30, Convert.ToSingle(10 * (positioncounter + bemerkungpositioncounter) + 65))
                                        grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Bezeichnungkurz, schriftgrosskursiv4, Brushes.Black, textfeld)
                                        grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Preis, schriftgrosskursiv4, Brushes.Black, 150, Convert.ToSingle(10 * (positioncounter + bemerkungpositioncounter) + 65))
                                        grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Preisdimension, schriftgrosskursiv4, Brushes.Black, 170, Convert.ToSingle(10 * (positioncounter + bemerkungpositioncounter) + 65))

                                        ' Five extra slots make a remark row six slots, 60 mm,
                                        ' tall. The separator is then drawn under the whole block
                                        ' at 10 × (positioncounter + 5) + 74.
                                        bemerkungpositioncounter = bemerkungpositioncounter + 5

                                        grafik.DrawLine(LinieLeicht, 10, (10 * (positioncounter + bemerkungpositioncounter)) + 74, 200, (10 * (positioncounter + bemerkungpositioncounter)) + 74)

                                End Select

                            Case Else
                                grafik.DrawLine(LinieLeicht, 10, (10 * positioncounter) + 74, 200, (10 * positioncounter) + 74)

                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Bestellmenge.ToString, schriftgrosskursiv4, Brushes.Black, 10, Convert.ToSingle(10 * positioncounter + 65))
                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).BELSAROArtikelnummer, schriftgrosskursiv4, Brushes.Black, 30, Convert.ToSingle(10 * positioncounter + 65))
                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Bezeichnungkurz, schriftgrosskursiv4, Brushes.Black, textfeld)
                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Preis, schriftgrosskursiv4, Brushes.Black, 150, Convert.ToSingle(10 * positioncounter + 65))
                                grafik.DrawString(DsLorvinixDB1.Auftragspositionen(DruckerPositionszaehler).Preisdimension, schriftgrosskursiv4, Brushes.Black, 170, Convert.ToSingle(10 * positioncounter + 65))
                        End Select
                    End If


                End If

                ' The counter advances even past the last position, so on the final page it ends
                ' above the total; the end test below uses <= for that reason. Passes rejected by
                ' the slot test do not count.
                DruckerPositionszaehler += 1

            End If

        Next

        ' Internal codes print a fixed label and the current user name; all other codes print the
        ' title and "page X of Y". The time stamp below is common to all.
        Select Case LaenderModul.LaenderKennzeichen
            Case "DeutschlandIntern"
                textfeld = New RectangleF(10, 265, 100, 8)
                grafik.DrawString("lorvinix easyScan", schriftgrosskursiv, Brushes.Black, textfeld)

                textfeld = New RectangleF(90, 275, 60, 8)
                grafik.DrawString(My.User.Name, schriftgrosskursiv, Brushes.Black, textfeld)
            Case "DeutschlandInternNeu2014"
                textfeld = New RectangleF(10, 265, 55, 8)
                grafik.DrawString("lorvinix easyScan intern", schriftgrosskursiv, Brushes.Black, textfeld)

                textfeld = New RectangleF(90, 275, 60, 8)
                grafik.DrawString(My.User.Name, schriftgrosskursiv, Brushes.Black, textfeld)

            Case Else

                ' Zur Info des Ausdruckes Seitenzähler, Datum und Zeit
                textfeld = New RectangleF(10, 275, 40, 8)
                grafik.DrawString(languageModule.lang_Drucken_titel, schriftgrosskursiv, Brushes.Black, textfeld)
                textfeld = New RectangleF(90, 275, 40, 8)
                ' Both page numbers come from form state; DruckerSeite is advanced at the end of
                ' this handler, while DruckerSeitenAnzahl must already hold the page count.
                grafik.DrawString(languageModule.lang_Drucken_seite & DruckerSeite.ToString & languageModule.lang_Drucken_von & DruckerSeitenAnzahl.ToString, schriftgrosskursiv, Brushes.Black, textfeld)
        End Select
        textfeld = New RectangleF(160, 265, 30, 8)
        ' The time is read again on every page, so a long job can show different minutes on
        ' different pages.
        grafik.DrawString(Now().ToString("dd.MM.yyyy HH:mm"), schriftgrosskursiv, Brushes.Black, textfeld)

        ' Another page is requested only while positions remain. DruckerSeite is advanced only
        ' then, so on the next call it matches the page being drawn.
        If DruckerPositionGesamtAnzahl <= DruckerPositionszaehler Then
            e.HasMorePages = False
        Else
            DruckerSeite += 1

            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Resets the barcode-list state before the first page. With 20 articles per page, 45 articles
    ''' give Ceiling(2.25) = 3 pages. An empty list gives a page count of 0, yet one page with
    ''' header and footer is still printed.
    ''' </summary>
    Private Sub PrintDocumentBarcodeliste_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentBarcodeliste.BeginPrint
        ' Anzahl der zu bearbeitenden Artikel
        DruckerBarcodelistePositionszaehler = 0
        DruckerBarcodelistePositionGesamtAnzahl = DruckerBarcodelisteArtikelliste.Count
        DruckerBarcodelisteSeitenAnzahl = Math.Ceiling(DruckerBarcodelistePositionGesamtAnzahl / 20)
        DruckerBarcodelisteSeite = 1

    End Sub

    ''' <summary>
    ''' Draws one barcode-list page with the same millimetre setup, a fixed header without country
    ''' branches, the logo if enabled, up to twenty article rows and a footer. It advances the
    ''' counter and page fields reset in BeginPrint.
    ''' </summary>
    Private Sub PrintDocumentBarcodeliste_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentBarcodeliste.PrintPage

        Dim grafik As Graphics
        Dim schriftgroesse As Font
        Dim schriftgrosskursiv As Font
        Dim schriftgrosskursiv5 As Font

        Dim schriftgrosskursiv4 As Font

        Dim bemerkungmehrzeilig As StringFormat
        Dim textfeld As RectangleF
        Dim Linie As Pen
        Dim LinieLeicht As Pen


        grafik = e.Graphics

        ' Standardeinheit umstellen
        ' Millimetres as world units, since Mono places text and pictures without PageUnit.
        grafik.PageUnit = GraphicsUnit.Point
        grafik.Transform = New Drawing2D.Matrix(72 / 25.4, 0, 0, 72 / 25.4, 0, 0)

        schriftgroesse = New Font("Arial", 7, FontStyle.Regular, GraphicsUnit.World)
        schriftgrosskursiv5 = New Font("Arial", 5, FontStyle.Regular, GraphicsUnit.World)
        schriftgrosskursiv4 = New Font("Arial", 4, FontStyle.Regular, GraphicsUnit.World)
        schriftgrosskursiv = New Font("Arial", 3, FontStyle.Regular, GraphicsUnit.World)
        bemerkungmehrzeilig = New StringFormat(StringFormatFlags.LineLimit)

        Linie = New Pen(Color.Black, 0.5)
        LinieLeicht = New Pen(Color.Gray, 0.2)


        ' hier wird der Kopf für den Kunden ausgedruckt

        textfeld = New RectangleF(10, 15, 190, 10)
        grafik.DrawString(TextBoxKommission.Text, schriftgroesse, Brushes.Black, textfeld)

        textfeld = New RectangleF(10, 30, 190, 15)
        grafik.DrawString(TextBoxAuftragsbemerkung.Text, schriftgrosskursiv5, Brushes.Black, textfeld)

        ' BarcodeTextfeld
        grafik.DrawString(lang_Drucken_Menge, schriftgrosskursiv4, Brushes.Black, 10, 50)
        grafik.DrawString(lang_Drucken_Artikelnummer, schriftgrosskursiv4, Brushes.Black, 30, 50)
        grafik.DrawString(lang_Drucken_Bezeichnung, schriftgrosskursiv4, Brushes.Black, 70, 50)
        grafik.DrawString(lang_Drucken_Barcode, schriftgrosskursiv4, Brushes.Black, 150, 50)
        ' Titles sit at y = 50 and the rule at 56, 5 mm higher than on the position list, so rows
        ' start at y = 60.
        grafik.DrawLine(Linie, 10, 56, 200, 56)

        ' Firmenlogo
        If My.Settings.FirmenlogoAn = True Then


            Dim firmenlogo As Bitmap
            Dim laengeauslichstift As Integer
            Dim hoeheauslichstift As Integer

            If New FileInfo(FirmenlogoPfad).Exists Then

                firmenlogo = Image.FromFile(FirmenlogoPfad)

                If firmenlogo.Width <= 180 And firmenlogo.Height <= 140 Then
                    grafik.DrawImage(firmenlogo, 150, 10, firmenlogo.Width * 25.4F / 96, firmenlogo.Height * 25.4F / 96)
                ElseIf firmenlogo.Width >= firmenlogo.Height + 40 Then
                    hoeheauslichstift = CType(((firmenlogo.Height / firmenlogo.Width) * 50), Integer)
                    grafik.DrawImage(firmenlogo, 150, 10, 50, hoeheauslichstift)
                Else
                    laengeauslichstift = CType(((firmenlogo.Width / firmenlogo.Height) * 30), Integer)
                    grafik.DrawImage(firmenlogo, 150, 10, laengeauslichstift, 30)

                End If

            End If

        End If


        ' All twenty passes can print here: rows run from y = 60 to 250 mm, 10 mm apart, with the
        ' barcode in the 150 mm column.
        For positioncounter = 0 To 19

            If DruckerBarcodelistePositionGesamtAnzahl > DruckerBarcodelistePositionszaehler Then
                If DruckerBarcodelistePositionszaehler < DruckerBarcodelisteArtikelliste.Count Then
                    textfeld = New RectangleF(70, Convert.ToSingle(10 * positioncounter + 60), 70, 9)
                    grafik.DrawLine(LinieLeicht, 10, (10 * positioncounter) + 69, 200, (10 * positioncounter) + 69)
                    ' Menge
                    grafik.DrawString(DruckerBarcodelisteArtikelliste(DruckerBarcodelistePositionszaehler).Menge, schriftgrosskursiv4, Brushes.Black, 10, Convert.ToSingle(10 * positioncounter + 60))
                    ' Artikelnummer
                    grafik.DrawString(DruckerBarcodelisteArtikelliste(DruckerBarcodelistePositionszaehler).BELSAROArtikelnummer, schriftgrosskursiv4, Brushes.Black, 30, Convert.ToSingle(10 * positioncounter + 60))
                    ' Bezeichnung
                    grafik.DrawString(DruckerBarcodelisteArtikelliste(DruckerBarcodelistePositionszaehler).Bezeichnung, schriftgrosskursiv4, Brushes.Black, textfeld)
                    ' Barcode
                    Dim barcodegen As New code128
                    ' A new generator is created for each row, and the barcode encodes the same
                    ' article number text shown in the second column.
                    Dim Barcode As Bitmap = barcodegen.getbarcode128(DruckerBarcodelisteArtikelliste(DruckerBarcodelistePositionszaehler).BELSAROArtikelnummer)
                    ' The barcode bitmap is converted from pixels to millimetres at 96 per inch,
                    ' like the logo.
                    grafik.DrawImage(Barcode, 150, 10 * positioncounter + 60, Barcode.Width * 25.4F / 96, Barcode.Height * 25.4F / 96)

                End If


            End If

            ' The counter moves on every pass, giving exactly 20 positions per page, which matches
            ' the page count computed in BeginPrint.
            DruckerBarcodelistePositionszaehler += 1

        Next


        ' Zur Info des Ausdruckes Seitenzähler, Datum und Zeit
        textfeld = New RectangleF(10, 275, 40, 8)
        grafik.DrawString(lang_Drucken_titel, schriftgrosskursiv, Brushes.Black, textfeld)
        textfeld = New RectangleF(90, 275, 40, 8)
        grafik.DrawString(lang_Drucken_seite & DruckerBarcodelisteSeite.ToString & lang_Drucken_von & DruckerBarcodelisteSeitenAnzahl.ToString, schriftgrosskursiv, Brushes.Black, textfeld)
        textfeld = New RectangleF(170, 275, 30, 8)
        grafik.DrawString(Now().ToString("dd.MM.yyyy HH:mm"), schriftgrosskursiv, Brushes.Black, textfeld)

        ' The same end test as the position list: the counter may pass the total on the last page,
        ' hence <=.
        If DruckerBarcodelistePositionGesamtAnzahl <= DruckerBarcodelistePositionszaehler Then
            e.HasMorePages = False
        Else
            DruckerBarcodelisteSeite += 1

            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the address picker modally. Only when a selection was made does it copy the ID into
    ''' the cost-centre label and the address parts into the delivery text boxes.
    ''' </summary>
    Private Sub LinkLabelLieferanschriftwaehlen_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelLieferanschriftwaehlen.LinkClicked
        Dim lieferansprechpartnerwahl As New LieferanschriftWaehlen()

        lieferansprechpartnerwahl.ShowDialog()
        If lieferansprechpartnerwahl.Lieferadresseausgewaehlt = True Then
            With (lieferansprechpartnerwahl.AusgewaehlteLieferadresse)
                LabelKostenstelle.Text = .ID

                TextBoxLiefName1.Text = .Name
                TextBoxLiefName2.Text = .Name2
                TextBoxLiefOrt.Text = .Ort
                TextBoxLiefPLZ.Text = .PLZ
                TextBoxLiefStr.Text = .Strasse
                TextBoxHausnummer.Text = .Hausnummer
                TextBoxLiefLand.Text = .Land

                ' die telefonnummer des Ansprechpartners
                TextBoxLiefTel.Text = ""

            End With
        End If



    End Sub

    Private Sub EinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem.Click
        ' The settings dialog is modal, and nothing is reread here after it closes.
        Dim einstellungsfester As New EinstellungenGrund()

        einstellungsfester.ShowDialog()

    End Sub

    Private Sub LaberZugang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaberZugang.Click
        ' Start settings are applied first, before the country-specific background update begins.
        starteinstellungen()

        ' Sonderfunktion des Bestand- und Preisabrufs beim Logo easyScan online
        ' Für Deutschland der BELSARO24-Onlinepreisabruf beim Start automatisch durchführen
        Select Case LaenderModul.LaenderKennzeichen
            Case "DeutschlandThemenShopMontage"
                ' unterschiedliche Startfunktionen je nach BELSARO24Adresse vorhanden
                Try
                    ' A missing BELSARO24Username throws here and the empty Catch swallows it. No
                    ' background update starts, but the catalogue list below is still filled
                    ' because it lies outside the Try.
                    If BELSARO24Username.Length > 0 Then
                        'wenn ein Benutzername vorhanden ist, dann die Sortimentsabfrage und die Bestandsabfrage automatisch starten

                        ' Das Sortiment soll automatisch aktualisiert werden
                        SortimenteAbfragen = True
                        ' The status label and progress bar follow SortimenteAbfragen, which was
                        ' set to True just above.
                        ToolStripLabelPreisupdate.Visible = SortimenteAbfragen
                        ToolStripLabelPreisupdate.Text = "Sortimente werden im Hintergrund aktualisiert"
                        ToolStripProgressBarPreisLiferzeit.Visible = SortimenteAbfragen

                        ' A new cancellable BackgroundWorker is created on every click, and the
                        ' customer number is passed as the argument for its work handler.
                        BackgroundWorkerSortimenteLaden = New System.ComponentModel.BackgroundWorker()
                        BackgroundWorkerSortimenteLaden.WorkerSupportsCancellation = True
                        BackgroundWorkerSortimenteLaden.RunWorkerAsync(BELSAROKundennummer)

                    End If
                Catch

                End Try

                'Liste füllen
                KatalogeNeuAuflisenInListBox()
            Case Else
                ' nur die Abfrage auf dem BELSARO24
                Try
                    ' Other countries start the background update without a user name check, and a
                    ' failure to start it is shown in a message box.
                    BackgroundWorkerSortimenteLaden = New System.ComponentModel.BackgroundWorker()
                    BackgroundWorkerSortimenteLaden.WorkerSupportsCancellation = True
                    BackgroundWorkerSortimenteLaden.RunWorkerAsync(BELSAROKundennummer)

                Catch ex As Exception
                    MsgBox(ex.Message)

                End Try
        End Select
    End Sub
End Class
