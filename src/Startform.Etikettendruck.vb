' Prints article labels from the Auftragspositionen table of the form's dataset, and handles the
' menu and toolbar actions around the current order. Each PrintPage handler lays out two labels
' per row in millimetre coordinates. Each label carries a Code128 barcode, the article and maker
' numbers and the short text, plus either the price or the min, max, packing and stock-place data.
' Both handlers share the form fields for position counter, total and page number, so each page
' carries on from the last position printed on the page before. Menu clicks start printing only
' after the print dialog is confirmed. Other handlers save the order as a named proposal, send it
' to a web service, open product pages, open import dialogs and finish a background load of
' promotions.
Imports BelriLin.ws_lorvinix_OrderV1
Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Legt die Druckerschnittstelle für Etiketten mit Preis an.
    ''' </summary>
    ''' <remarks> Etiketten mit Barcode Code128, Artikelnummer, Herstellernummer, Preis und Artikelbezeichung</remarks>
    ''' <param name="sender">Standartparameter beim Druck</param>
    ''' <param name="e">Standartparameter beim Druck</param>
    Private Sub PrintDocumentEtikettMitPreis_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentEtikettMitPreis.PrintPage
        ' World unit is millimetres. Row a starts at 25 * a + 11 mm from the top, so the last row
        ' (a = 10) starts at 261 mm. The left margin is 10 mm.
        Dim UraufabstandUP As Integer = 11
        Dim LinksRechtsabstand As Integer = 10
        Dim Zeichner As Graphics = e.Graphics
        ' Millimetres as world units, since Mono places text and pictures without PageUnit.
        Zeichner.PageUnit = GraphicsUnit.Point
        ' 72 / 25.4 is about 2.835 points per millimetre, so with PageUnit set to Point one world
        ' unit becomes one millimetre. For example, x = 10 lands 28.35 pt from the page edge.
        Zeichner.Transform = New Drawing2D.Matrix(72 / 25.4, 0, 0, 72 / 25.4, 0, 0)
        ' The fonts use GraphicsUnit.World, so their sizes are millimetres under the transform
        ' above: 7, 5, 4 and 3 mm em height.
        Dim schriftartArtikelnummerBarcode = New Font("Arial", 7, FontStyle.Regular, GraphicsUnit.World)
        Dim schriftartArtikelbezeichnung = New Font("Arial", 5, FontStyle.Regular, GraphicsUnit.World)
        Dim schriftartArtikelbezeichnungkurz = New Font("Arial", 4, FontStyle.Regular, GraphicsUnit.World)
        Dim schriftartMingeneffect = New Font("Arial", 3, FontStyle.Regular, GraphicsUnit.World)
        Dim Arial3Zentrum As New StringFormat(StringFormatFlags.LineLimit)
        Dim linieifab As New Pen(Color.Black, 0.5F)
        ' A thin gray pen, 0.2 mm wide, draws the separator line at the top of each row.
        Dim lininealt As New Pen(Color.Gray, 0.2F)


        ' Eleven rows 25 mm apart with two labels per row, left at x = 10 and right at x = 115, so
        ' one page holds up to 22 positions.
        For a = 0 To 10

            ' The outer test stops drawing once every position is used. The inner tests against
            ' the table row count cover the case where the last position fills only the left label
            ' of a row.
            If Not DruckerStandardEtikettPositionGesamtAnzahl <= DruckerStandardEtikettPositionszaehler Then
                If DruckerStandardEtikettPositionszaehler < DsLorvinixDB1.Auftragspositionen.Rows.Count Then
                    ' One gray line spans both columns from x = 10 to 200 mm at the row top, for
                    ' example y = 61 mm for row a = 2.
                    Zeichner.DrawLine(lininealt, LinksRechtsabstand, 25 * a + UraufabstandUP, 200, 25 * a + UraufabstandUP)
                    Dim Barcodeerstellungsvariable As New code128
                    Dim Barcode As Bitmap
                    ' For "Italien", dots and slashes are removed before encoding, so "12.345/6"
                    ' is encoded as "123456". The article number printed below the barcode keeps
                    ' its original form.
                    Select Case LaenderModul.LaenderKennzeichen
                        Case "Italien"
                            Barcode = Barcodeerstellungsvariable.getbarcode128(Replace(Replace(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer, ".", ""), "/", ""))
                        Case Else
                            Barcode = Barcodeerstellungsvariable.getbarcode128(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer)
                    End Select
                    ' The barcode bitmap is scaled from pixels to millimetres at 96 pixels per
                    ' inch, so a bitmap 190 px wide prints about 50.3 mm wide. It sits 1 mm below
                    ' the row top.
                    Zeichner.DrawImage(Barcode, 0 + LinksRechtsabstand, 25 * a + 1 + UraufabstandUP, Barcode.Width * 25.4F / 96, Barcode.Height * 25.4F / 96)
                    ' The short text box starts 14 mm below the row top and is 90 mm wide and 9 mm
                    ' high. DrawString wraps the text inside the box and clips anything that
                    ' reaches outside it.
                    Dim anreissrechteckBarcodeArtikelbezeichnungkurz = New RectangleF(0 + LinksRechtsabstand, 25 * a + 14 + UraufabstandUP, 100 - LinksRechtsabstand, 9) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Bezeichnungkurz, schriftartArtikelbezeichnungkurz, Brushes.Black, anreissrechteckBarcodeArtikelbezeichnungkurz)
                    ' The article number goes 8 mm below the row top in the 3 mm font, under the
                    ' barcode.
                    Dim anreissrechteckBarcodeArtikelnummer = New RectangleF(0 + LinksRechtsabstand, 25 * a + 8 + UraufabstandUP, 100 - LinksRechtsabstand, 8) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer, schriftartMingeneffect, Brushes.Black, anreissrechteckBarcodeArtikelnummer)
                    ' The maker number sits at x = 45 mm, on the same line as the article number.
                    Dim anreissrechteckHerstellernummer = New RectangleF(35 + LinksRechtsabstand, 25 * a + 8 + UraufabstandUP, 65 - LinksRechtsabstand, 8) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).ProduzentenArtikelnummer, schriftartMingeneffect, Brushes.Black, anreissrechteckHerstellernummer)
                    ' The price is placed 2 mm below the row top at x = 45 mm. It is turned into
                    ' text by default string conversion and followed by a euro sign.
                    Dim anreissrechteckPreis = New RectangleF(35 + LinksRechtsabstand, 25 * a + 2 + UraufabstandUP, 65 - LinksRechtsabstand, 4) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Preis & " €", schriftartMingeneffect, Brushes.Black, anreissrechteckPreis)
                    ' A small 7 x 7 mm picture goes at x = 85 mm, near the top right corner of the
                    ' left label.
                    Dim rechteckBELSAROQube As New RectangleF(75 + LinksRechtsabstand, 25 * a + 1 + UraufabstandUP, 7, 7) ' x,y,breite,hoehe
                    Zeichner.DrawImage(My.Resources.vbhqube_klein, rechteckBELSAROQube)
                    ' Advancing here makes the right label of the same row take the next position.
                    DruckerStandardEtikettPositionszaehler += 1
                End If
                ' The right label repeats the left layout shifted 105 mm to the right, with the
                ' short text 1 mm lower. It draws no separator line because the left label's line
                ' already spans both columns.
                If DruckerStandardEtikettPositionszaehler < DsLorvinixDB1.Auftragspositionen.Rows.Count Then
                    Dim Barcodeerstellungsvariable2 As New code128
                    Dim Barcode2 As Bitmap
                    Select Case LaenderModul.LaenderKennzeichen
                        Case "Italien"
                            ' The same country rule applies: for "Italien", dots and slashes are
                            ' removed only in the encoded barcode text.
                            Barcode2 = Barcodeerstellungsvariable2.getbarcode128(Replace(Replace(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer, ".", ""), "/", ""))
                        Case Else
                            Barcode2 = Barcodeerstellungsvariable2.getbarcode128(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer)
                    End Select
                    Zeichner.DrawImage(Barcode2, 105 + LinksRechtsabstand, 25 * a + 1 + UraufabstandUP, Barcode2.Width * 25.4F / 96, Barcode2.Height * 25.4F / 96)
                    Dim anreissrechteckBarcodeArtikelbezeichnungkurz2 = New RectangleF(105 + LinksRechtsabstand, 25 * a + 15 + UraufabstandUP, 100 - LinksRechtsabstand, 9) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Bezeichnungkurz, schriftartArtikelbezeichnungkurz, Brushes.Black, anreissrechteckBarcodeArtikelbezeichnungkurz2)
                    Dim anreissrechteckBarcodeArtikelnummer2 = New RectangleF(105 + LinksRechtsabstand, 25 * a + 8 + UraufabstandUP, 100 - LinksRechtsabstand, 9) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer, schriftartMingeneffect, Brushes.Black, anreissrechteckBarcodeArtikelnummer2)
                    Dim anreissrechteckHerstellernummer2 = New RectangleF(140 + LinksRechtsabstand, 25 * a + 8 + UraufabstandUP, 65 - LinksRechtsabstand, 8) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).ProduzentenArtikelnummer, schriftartMingeneffect, Brushes.Black, anreissrechteckHerstellernummer2)
                    Dim anreissrechteckPreis2 = New RectangleF(140 + LinksRechtsabstand, 25 * a + 2 + UraufabstandUP, 65 - LinksRechtsabstand, 4) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Preis & " €", schriftartMingeneffect, Brushes.Black, anreissrechteckPreis2)

                    Dim rechteckBELSAROQube2 As New RectangleF(180 + LinksRechtsabstand, 25 * a + 1 + UraufabstandUP, 7, 7) ' x,y,breite,hoehe
                    Zeichner.DrawImage(My.Resources.vbhqube_klein, rechteckBELSAROQube2)
                    ' After this, the counter points at the first position of the next row, or of
                    ' the next page.
                    DruckerStandardEtikettPositionszaehler += 1
                End If
            Else
                ' Once the positions are used up, each remaining row still moves the counter past
                ' the total. Nothing is drawn for these rows, and the end-of-page test below stays
                ' true.
                DruckerStandardEtikettPositionszaehler += 1
            End If
        Next
        ' Fonts, the string format and the pens are created anew on every PrintPage call, so they
        ' are released here before the handler returns.
        schriftartArtikelnummerBarcode.Dispose()
        schriftartArtikelbezeichnung.Dispose()
        schriftartArtikelbezeichnungkurz.Dispose()
        schriftartMingeneffect.Dispose()
        Arial3Zentrum.Dispose()
        linieifab.Dispose()
        lininealt.Dispose()
        ' Setting HasMorePages to True makes the PrintDocument raise PrintPage again, and the
        ' counter fields keep their values between calls. With 30 positions, page 1 prints
        ' positions 0 to 21 and ends with counter 22, which is below 30. Page 2 prints positions
        ' 22 to 29, then the empty rows push the counter to 37, and printing stops.
        If DruckerStandardEtikettPositionGesamtAnzahl <= DruckerStandardEtikettPositionszaehler Then
            e.HasMorePages = False
        Else
            ' The page number is raised for every page that follows but is not read in this
            ' handler.
            DruckerStandardEtikettSeite += 1
            e.HasMorePages = True
        End If
    End Sub

    Private Sub BELSAROStandardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BELSAROStandardToolStripMenuItem.Click
        ' Printing starts only when at least one order position exists and the user confirms
        ' PrintDialogStandardEtikett.
        If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 Then
            If Me.PrintDialogStandardEtikett.ShowDialog = Windows.Forms.DialogResult.OK Then 'Drucken nur nach ok
                Me.PrintDocumentStandardEtikett.Print()  'Drucken anstossen
            End If
        End If
    End Sub

    Private Sub BELSAROStandardMitPreisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BELSAROStandardMitPreisToolStripMenuItem.Click
        ' This handler uses the same guard and the same print dialog, but starts the price-label
        ' document.
        If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 Then
            If Me.PrintDialogStandardEtikett.ShowDialog = Windows.Forms.DialogResult.OK Then 'Drucken nur nach ok
                Me.PrintDocumentEtikettMitPreis.Print()  'Drucken anstossen
            End If
        End If
    End Sub

    ''' <summary>
    ''' BeginPrint runs once before the first PrintPage, so the counter starts at position 0 and the
    ''' total is fixed for the whole print job.
    ''' </summary>
    Private Sub PrintDocumentEtiketten105x35_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentEtiketten105x35.BeginPrint
        DruckerStandardEtikettPositionszaehler = 0
        DruckerStandardEtikettPositionGesamtAnzahl = DsLorvinixDB1.Auftragspositionen.Rows.Count
        ' A page holds 16 labels (8 rows of 2), so 20 positions give Ceiling(20 / 16) =
        ' Ceiling(1.25) = 2 pages.
        DruckerStandardEtikettSeitenAnzahl = Math.Ceiling(DruckerStandardEtikettPositionGesamtAnzahl / 16)

        DruckerStandardEtikettSeite = 1

    End Sub

    ''' <summary>
    ''' Legt die Druckerschnittstelle für Standard Etiketten 105x35 Vorwärts an.
    ''' </summary>
    ''' <remarks> Etiketten 105x35 mit Barcode Code128 ohne Preis, mit Artikelnummer inkl. Artikelbezeichung</remarks>
    ''' <param name="sender">Standartparameter beim Druck</param>
    ''' <param name="e">Standartparameter beim Druck</param>
    Private Sub PrintDocumentEtiketten105x35_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentEtiketten105x35.PrintPage
        ' Rows are 35 mm apart and start 11 mm from the top, so the last row, a = 7, starts at 256
        ' mm. The left margin is 10 mm.
        Dim UraufabstandUP As Integer = 11
        Dim LinksRechtsabstand As Integer = 10
        Dim Zeichner As Graphics = e.Graphics
        ' Millimetres as world units, since Mono places text and pictures without PageUnit.
        Zeichner.PageUnit = GraphicsUnit.Point
        ' The same millimetre transform as in the price labels: about 2.835 points per world unit.
        Zeichner.Transform = New Drawing2D.Matrix(72 / 25.4, 0, 0, 72 / 25.4, 0, 0)
        Dim Schriftartueberschrift = New Font("Arial", 7, FontStyle.Regular, GraphicsUnit.World)
        Dim Schriftartmittel = New Font("Arial", 5, FontStyle.Regular, GraphicsUnit.World)
        Dim schriftartKleinVBHQUBE = New Font("Arial", 4, FontStyle.Regular, GraphicsUnit.World)
        Dim schriftartMingeneffect = New Font("Arial", 3, FontStyle.Regular, GraphicsUnit.World)
        Dim Arial3Zentrum As New StringFormat(StringFormatFlags.LineLimit)
        Dim linieifab As New Pen(Color.Black, 0.5F)
        Dim lininealt As New Pen(Color.Gray, 0.2F)

        ' Diese Schleife sorgt dafür, dass die Seiten der entsprechenden Anzahl immer gefüllt werden. Der hochzählende Integer ist die aktuelle ENDPOSITION auf der MDt.
        For a = 0 To 7
            'Die Gesamte Seite wird gedruckt
            If Not DruckerStandardEtikettPositionGesamtAnzahl <= DruckerStandardEtikettPositionszaehler Then
                ' Das Printing wird nur angestossen wenn die aktuelle Position im Array kleiner ist als die Anzahl der Positionen
                If DruckerStandardEtikettPositionszaehler < DsLorvinixDB1.Auftragspositionen.Rows.Count Then
                    ' The gray separator line spans both columns at the top of each 35 mm row.
                    Zeichner.DrawLine(lininealt, LinksRechtsabstand, 35 * a + UraufabstandUP, 200, 35 * a + UraufabstandUP)
                    Dim Barcodeerstellungsvariable As New code128
                    Dim Barcode As Bitmap
                    ' For "Italien", dots and slashes are removed from the encoded text only; the
                    ' printed article number keeps them.
                    Select Case LaenderModul.LaenderKennzeichen
                        Case "Italien"
                            Barcode = Barcodeerstellungsvariable.getbarcode128(Replace(Replace(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer, ".", ""), "/", ""))
                        Case Else
                            Barcode = Barcodeerstellungsvariable.getbarcode128(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer)
                    End Select
                    ' Pixels are converted to millimetres at 96 per inch, and the barcode sits 1
                    ' mm below the row top.
                    Zeichner.DrawImage(Barcode, 0 + LinksRechtsabstand, 35 * a + 1 + UraufabstandUP, Barcode.Width * 25.4F / 96, Barcode.Height * 25.4F / 96)


                    ' The short text uses the 5 mm font in a box 22 mm below the row top, 90 mm
                    ' wide and 11 mm high. Text reaching outside the box is clipped.
                    Dim anreissrechteckBarcodeArtikelbezeichnungkurz = New RectangleF(0 + LinksRechtsabstand, 35 * a + 22 + UraufabstandUP, 100 - LinksRechtsabstand, 11) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Bezeichnungkurz, Schriftartmittel, Brushes.Black, anreissrechteckBarcodeArtikelbezeichnungkurz)
                    Dim anreissrechteckBarcodeArtikelnummer = New RectangleF(0 + LinksRechtsabstand, 35 * a + 8 + UraufabstandUP, 100 - LinksRechtsabstand, 8) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer, schriftartMingeneffect, Brushes.Black, anreissrechteckBarcodeArtikelnummer)

                    ' Here the maker number uses the larger 5 mm font, 15 mm below the row top in
                    ' the left column, between the article number and the short text.
                    Dim anreissrechteckHerstellernummer = New RectangleF(0 + LinksRechtsabstand, 35 * a + 15 + UraufabstandUP, 65 - LinksRechtsabstand, 8) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).ProduzentenArtikelnummer, Schriftartmittel, Brushes.Black, anreissrechteckHerstellernummer)
                    ' The right-hand data block stacks "Min" at 2 mm and "Lpl" (Lagerort) at 6 mm
                    ' below the row top, both at x = 45 mm. "Max" sits at x = 65 mm on the same
                    ' line as "Min".
                    Dim anreissrechteckMindestmenge = New RectangleF(35 + LinksRechtsabstand, 35 * a + 2 + UraufabstandUP, 65 - LinksRechtsabstand, 4) ' x,y,breite,hoehe
                    Zeichner.DrawString("Min: " & DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Min, schriftartMingeneffect, Brushes.Black, anreissrechteckMindestmenge)
                    Dim rechteckBELSAROQube As New RectangleF(75 + LinksRechtsabstand, 35 * a + 1 + UraufabstandUP, 7, 7) ' x,y,breite,hoehe
                    Zeichner.DrawImage(My.Resources.vbhqube_klein, rechteckBELSAROQube)

                    Dim anreissrechteckBELSARO = New RectangleF(56 + LinksRechtsabstand, 35 * a + 15 + UraufabstandUP, 65 - LinksRechtsabstand, 8) ' x,y,breite,hoehe
                    ' VPE and MngEn are joined with one space, for example "10 Stk", and printed
                    ' at x = 66 mm, 15 mm below the row top.
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).VPE & " " & DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).MngEn, Schriftartmittel, Brushes.Black, anreissrechteckBELSARO)
                    Dim anreissrechteckMaximum = New RectangleF(55 + LinksRechtsabstand, 35 * a + 2 + UraufabstandUP, 65 - LinksRechtsabstand, 4) ' x,y,breite,hoehe
                    Zeichner.DrawString("Max: " & DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Max, schriftartMingeneffect, Brushes.Black, anreissrechteckMaximum)

                    Dim anreissrechteckLagerort = New RectangleF(35 + LinksRechtsabstand, 35 * a + 6 + UraufabstandUP, 65 - LinksRechtsabstand, 4) ' x,y,breite,hoehe
                    Zeichner.DrawString("Lpl: " & DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Lagerort, schriftartMingeneffect, Brushes.Black, anreissrechteckLagerort)

                    ' The counter moves on so the right label takes the next position.
                    DruckerStandardEtikettPositionszaehler += 1
                End If
                ' The right label shifts the left layout by 105 mm. Min and Lpl move to x = 150
                ' mm, Max to 170 mm, and VPE with MngEn to 171 mm, one millimetre off the plain
                ' shift.
                If DruckerStandardEtikettPositionszaehler < DsLorvinixDB1.Auftragspositionen.Rows.Count Then
                    Dim Barcodeerstellungsvariable2 As New code128
                    Dim Barcode2 As Bitmap
                    Select Case LaenderModul.LaenderKennzeichen
                        Case "Italien"
                            Barcode2 = Barcodeerstellungsvariable2.getbarcode128(Replace(Replace(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer, ".", ""), "/", ""))
                        Case Else
                            Barcode2 = Barcodeerstellungsvariable2.getbarcode128(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer)
                    End Select
                    ' Same pixel-to-millimetre scaling as for the left barcode, with the right
                    ' column starting at x = 115 mm.
                    Zeichner.DrawImage(Barcode2, 105 + LinksRechtsabstand, 35 * a + 1 + UraufabstandUP, Barcode2.Width * 25.4F / 96, Barcode2.Height * 25.4F / 96)
                    Dim anreissrechteckBarcodeArtikelbezeichnungkurz2 = New RectangleF(105 + LinksRechtsabstand, 35 * a + 22 + UraufabstandUP, 100 - LinksRechtsabstand, 11) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Bezeichnungkurz, Schriftartmittel, Brushes.Black, anreissrechteckBarcodeArtikelbezeichnungkurz2)
                    Dim anreissrechteckBarcodeArtikelnummer2 = New RectangleF(105 + LinksRechtsabstand, 35 * a + 8 + UraufabstandUP, 100 - LinksRechtsabstand, 9) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer, schriftartMingeneffect, Brushes.Black, anreissrechteckBarcodeArtikelnummer2)

                    Dim anreissrechteckHerstellernummer2 = New RectangleF(105 + LinksRechtsabstand, 35 * a + 15 + UraufabstandUP, 65 - LinksRechtsabstand, 8) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).ProduzentenArtikelnummer, Schriftartmittel, Brushes.Black, anreissrechteckHerstellernummer2)
                    Dim anreissrechteckMindestmenge2 = New RectangleF(140 + LinksRechtsabstand, 35 * a + 2 + UraufabstandUP, 65 - LinksRechtsabstand, 4) ' x,y,breite,hoehe
                    Zeichner.DrawString("Min: " & DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Min, schriftartMingeneffect, Brushes.Black, anreissrechteckMindestmenge2)

                    Dim rechteckBELSAROQube2 As New RectangleF(180 + LinksRechtsabstand, 35 * a + 1 + UraufabstandUP, 7, 7) ' x,y,breite,hoehe
                    Zeichner.DrawImage(My.Resources.vbhqube_klein, rechteckBELSAROQube2)

                    Dim anreissrechteckBELSARO2 = New RectangleF(161 + LinksRechtsabstand, 35 * a + 15 + UraufabstandUP, 65 - LinksRechtsabstand, 8) ' x,y,breite,hoehe
                    Zeichner.DrawString(DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).VPE & " " & DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).MngEn, Schriftartmittel, Brushes.Black, anreissrechteckBELSARO2)
                    Dim anreissrechteckMaximum2 = New RectangleF(160 + LinksRechtsabstand, 35 * a + 2 + UraufabstandUP, 65 - LinksRechtsabstand, 4) ' x,y,breite,hoehe
                    Zeichner.DrawString("Max: " & DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Max, schriftartMingeneffect, Brushes.Black, anreissrechteckMaximum2)
                    Dim anreissrechteckLagerort2 = New RectangleF(140 + LinksRechtsabstand, 35 * a + 6 + UraufabstandUP, 65 - LinksRechtsabstand, 4) ' x,y,breite,hoehe
                    Zeichner.DrawString("Lpl: " & DsLorvinixDB1.Auftragspositionen.Item(DruckerStandardEtikettPositionszaehler).Lagerort, schriftartMingeneffect, Brushes.Black, anreissrechteckLagerort2)

                    ' After both labels, the counter points at the first position of the next row.
                    DruckerStandardEtikettPositionszaehler += 1
                End If
            Else
                DruckerStandardEtikettPositionszaehler += 1 ' Um sicher zu sein das diese Schleife bei einer fast vollen Seite bei der Ist Position welche biem rechten Blatt zum ersten mal hinter der Sollposition ist nicht einen Error hat. SIE dient nur dem hochzählen des Artikelzählers.
            End If
        Next
        ' Drawing resources are created anew for each page and released before the handler
        ' returns.
        Schriftartueberschrift.Dispose()
        Schriftartmittel.Dispose()
        schriftartKleinVBHQUBE.Dispose()
        schriftartMingeneffect.Dispose()
        Arial3Zentrum.Dispose()
        linieifab.Dispose()
        lininealt.Dispose()
        ' With 20 positions, page 1 prints positions 0 to 15 and ends with counter 16, below 20,
        ' so another page follows. Page 2 prints 16 to 19, and the empty rows push the counter to
        ' 26, which ends the job. This matches the two pages counted in BeginPrint.
        If DruckerStandardEtikettPositionGesamtAnzahl <= DruckerStandardEtikettPositionszaehler Then
            e.HasMorePages = False
        Else
            DruckerStandardEtikettSeite += 1
            e.HasMorePages = True
        End If
    End Sub


    Private Sub BELSAROEtikett105X35ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BELSAROEtikett105X35ToolStripMenuItem.Click
        ' Same guard as the other label menus: at least one position must exist and the print
        ' dialog must end with OK.
        If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 Then
            If Me.PrintDialogStandardEtikett.ShowDialog = Windows.Forms.DialogResult.OK Then 'Drucken nur nach ok
                Me.PrintDocumentEtiketten105x35.Print()  'Drucken anstossen
            End If
        End If
    End Sub


    Private Sub AlsBestellvorschlagSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlsBestellvorschlagSpeichernToolStripMenuItem.Click
        Try
            ' Nothing happens for an empty order.
            If Me.DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
                Dim vorschlagspeicherungsbesitzer = New BestellvorschlagSpeichern
                ' The dialog is modal, so BestellvorschlagName is read only after the user closes
                ' it. An empty name saves nothing.
                Call vorschlagspeicherungsbesitzer.ShowDialog()
                If vorschlagspeicherungsbesitzer.BestellvorschlagName.Length > 0 Then
                    ' The order table is cleared only when the save reports True.
                    ' letzteOffeneBestellungSpeichern runs after Clear, so it sees the emptied
                    ' table.
                    If AuftragAlsBestellvorschlagSpeichern(vorschlagspeicherungsbesitzer.BestellvorschlagName) = True Then
                        Me.DsLorvinixDB1.Auftragspositionen.Clear()
                        letzteOffeneBestellungSpeichern()
                    End If
                End If

            End If
        Catch ex As Exception
            ' Any exception from the dialog, the save or the clearing is shown to the user as its
            ' message text.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineAlsBELSARO24BestellvorschlagSpeichernToolStripMenuItem.Click
        Try
            If Me.DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
                ' A commission text is required before anything is sent. Otherwise the user is
                ' asked to enter one.
                If TextBoxKommission.TextLength > 0 Then
                    Dim BELSAROOnlineWarenkorb = New belsaroTransOrder
                    ' Proxy setup sits in its own Try with an empty Catch. Any failure here is
                    ' ignored, and the request goes on without the proxy settings from this block.
                    Try

                        If My.Settings.ProxyBetriebAn Then
                            Dim proxygeoeffnetfuerbestellusw As System.Net.IWebProxy
                            ' The user either takes the system default proxy or gives an address
                            ' and port from the settings.
                            If My.Settings.ProxyStandardUebernehmen Then
                                proxygeoeffnetfuerbestellusw = System.Net.WebRequest.DefaultWebProxy
                            Else
                                proxygeoeffnetfuerbestellusw = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                                If My.Settings.ProxyBenutzerdatenAn Then
                                    Dim PasswortVerschluesselung = String.Empty
                                    ' If decrypting the stored password fails, an empty password
                                    ' is used and the request is still attempted.
                                    Try
                                        Dim passwordcryptschluesseler = New passwordcrypt("<PasswortSchluessel>")
                                        PasswortVerschluesselung = passwordcryptschluesseler.passwortentschluesseln(My.Settings.ProxyPasswort)
                                    Catch ex As Exception
                                        PasswortVerschluesselung = String.Empty
                                    End Try
                                    ' The domain is passed to the credential only when one is set.
                                    If My.Settings.ProxyDomaen <> "" Then
                                        proxygeoeffnetfuerbestellusw.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortVerschluesselung, My.Settings.ProxyDomaen)
                                    Else
                                        proxygeoeffnetfuerbestellusw.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, PasswortVerschluesselung)
                                    End If
                                End If
                            End If
                            BELSAROOnlineWarenkorb.Proxy = proxygeoeffnetfuerbestellusw
                        End If
                    Catch
                    End Try
                    Dim Artikel As New List(Of Artikel)
                    Dim Artikelstringname As String = String.Empty
                    ' The order is flattened into one string with one
                    ' "Artikelnummer;Menge;Bezeichnung|" entry per position. Positions with a
                    ' quantity of zero or less are left out.
                    For i = 0 To (DsLorvinixDB1.Auftragspositionen.Rows.Count - 1)
                        If DsLorvinixDB1.Auftragspositionen.Item(i).Bestellmenge > 0 Then
                            ' The quantity's text form has its commas turned into dots, so 2,5
                            ' becomes "2.5", as in "A1;2.5;Schraube|". Only the short text passes
                            ' through TrennzeichenEntfernen.
                            Artikelstringname += DsLorvinixDB1.Auftragspositionen.Item(i).BELSAROArtikelnummer & ";" & Replace((DsLorvinixDB1.Auftragspositionen.Item(i).Bestellmenge), ",", ".") & ";" & TrennzeichenEntfernen(DsLorvinixDB1.Auftragspositionen.Item(i).Bezeichnungkurz) & "|"
                        End If
                    Next
                    ' Success is the exact reply text "true". Any other reply leaves the order
                    ' table untouched and shows no message.
                    If BELSAROOnlineWarenkorb.belsaro24OfflineWarenkorb("", "", "<WebserviceSchluessel>", "01", BELSAROKundennummer, TextBoxKommission.Text, LabelKostenstelle.Text, Artikelstringname, TextBoxAuftragsbemerkung.Text) = "true" Then
                        Me.DsLorvinixDB1.Auftragspositionen.Clear()
                        letzteOffeneBestellungSpeichern()

                        ' The confirmation appears only after the table is cleared and the last
                        ' open order is saved.
                        MsgBox(lang_messages_AuftragErfolgreichAlsOfflineWarenkorbGespeichert)
                    End If
                Else
                    MsgBox(lang_messages_KommissionEingeben)
                End If
            Else
                ' This message covers an empty order table.
                MsgBox(lang_messages_KeineArtikelVorhanden)
            End If
        Catch ex As Exception
            ' Exceptions from the web call or the string building are shown as their message text.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub KlaeszubehoerlistenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KlaeszubehoerlistenToolStripMenuItem.Click
        KlaesZubehoehrlistenImport()
    End Sub

    Private Sub ToolStripButtonLorvinixEasyScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLorvinixEasyScan.Click
        ' For the three German variants, Process.Start opens the product page in the default
        ' browser. The Belgian and Greek cases, and any other value, do nothing.
        Select Case LaenderModul.LaenderKennzeichen
            Case "Deutschland"
                System.Diagnostics.Process.Start("http://www.produktseite.example")
            Case "DeutschlandThemenShopMontage"
                System.Diagnostics.Process.Start("http://www.produktseite.example")
            Case "DeutschlandIntern"
                System.Diagnostics.Process.Start("http://www.produktseite.example")
            Case "BelgienSylevio", "Belgien"
            Case "Griechenland"
        End Select
    End Sub

    Private Sub ToolStripButtoneasyScanHomepage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtoneasyScanHomepage.Click
        ' The same mapping, with "Niederlande" added to the cases that do nothing.
        Select Case LaenderModul.LaenderKennzeichen
            Case "Deutschland"
                System.Diagnostics.Process.Start("http://www.produktseite.example")
            Case "DeutschlandThemenShopMontage"
                System.Diagnostics.Process.Start("http://www.produktseite.example")
            Case "DeutschlandIntern"
                System.Diagnostics.Process.Start("http://www.produktseite.example")
            Case "BelgienSylevio", "Belgien"
            Case "Griechenland"
            Case "Niederlande"
        End Select
    End Sub

    Private Sub CSVDateiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        KundenartikeldatenbankImportfunktion()
    End Sub


    Private Sub FindenStattSuchenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindenStattSuchenToolStripMenuItem.Click
        ' Each click creates a new window and replaces the reference held in frmFindenStattSuchen.
        ' Show is modeless, so the form stays usable while the window is open.
        frmFindenStattSuchen = New findenStattSuchen
        frmFindenStattSuchen.Show()
    End Sub

    Private Sub ArtikelimportInKundenartikeldatenbankToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArtikelimportInKundenartikeldatenbankToolStripMenuItem.Click
        ' The import configuration dialog opens modally, without a preset name.
        Dim ArtikelimportuswKonfiguration As New ArtikelImportConfig
        ArtikelimportuswKonfiguration.ShowDialog()
    End Sub

    Private Sub ToolStripComboBoxVoreingestellteImporte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBoxVoreingestellteImporte.SelectedIndexChanged
        ' Empty entries and the "..." entry are ignored. Because And evaluates both sides,
        ' SelectedItem is read twice in either case.
        If ToolStripComboBoxVoreingestellteImporte.SelectedItem.ToString.Length > 0 And ToolStripComboBoxVoreingestellteImporte.SelectedItem.ToString <> "..." Then
            ' The wait cursor stays while the modal dialog is open and is reset once it closes.
            Me.Cursor = Cursors.WaitCursor
            ' The selected entry's text is passed to the dialog as the name of the preset import.
            Dim ArtikelimportuswKonfiguration As New ArtikelImportConfig(ToolStripComboBoxVoreingestellteImporte.SelectedItem.ToString)
            ArtikelimportuswKonfiguration.ShowDialog()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub BackgroundWorkerArtikelAktion_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerArtikelAktion.DoWork
        ' DoWork runs on a worker thread, so ArtikelAktionOnlineLaden runs off the UI thread.
        ArtikelAktionOnlineLaden()
    End Sub


    Private Sub BackgroundWorkerArtikelAktion_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerArtikelAktion.RunWorkerCompleted
        ' RunWorkerCompleted comes after the online load ends. AktionLaden then runs, and the
        ' SortimenteAbfragen flag is reset and used to hide the progress label and bar.
        AktionLaden()
        SortimenteAbfragen = False
        ToolStripLabelPreisupdate.Visible = SortimenteAbfragen
        ToolStripProgressBarPreisLiferzeit.Visible = SortimenteAbfragen
    End Sub

End Class
