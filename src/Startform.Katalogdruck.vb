' Prints the current order's positions as a two-column catalog page with pictures, prices and
' barcodes, and handles the menu actions around the order: list, barcode-list and catalog
' printing, an HTML catalog export, a percentage markup on prices and the toolbar start button.
' The menu handlers copy the rows of DsLorvinixDB1.Auftragspositionen into Artikel lists held in
' form fields and then call Print on a PrintDocument. Print raises the page events before it
' returns, so those lists and flags must be filled before the call. The catalog page handler keeps
' its position counter in a form field, so each page continues where the previous one stopped,
' eight positions per page.
Imports System.ComponentModel.ByteConverter
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    'Variablen für Preisliste drucken NEU


    'Variablen für den Katalogdruck

    'Drucken der Katalogseite
    Private Sub PrintDocumentKatalogStandard_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentKatalogStandard.PrintPage
        Dim gr As System.Drawing.Graphics = e.Graphics
        ' All coordinates and font sizes below are in millimetres. The two columns are 90 mm wide,
        ' at x = 10 and x = 105, and the rows are 50 mm apart, starting at y = 60.
        ' Millimetres as world units, since Mono places text and pictures without PageUnit.
        gr.PageUnit = GraphicsUnit.Point
        ' The scale factor is 72 / 25.4, about 2.835 points per millimetre, so x = 10 lands about
        ' 28.35 points from the page origin.
        gr.Transform = New Drawing2D.Matrix(72 / 25.4, 0, 0, 72 / 25.4, 0, 0)

        ' Heading text uses 7, notes and prices use 5, and item text uses 4. FonteinsD5,
        ' Fontformat and Stift are only created and disposed.
        Dim FonteinsD10 As New Font("Arial", 7, FontStyle.Regular, GraphicsUnit.World)
        Dim FonteinsD7 As New Font("Arial", 5, FontStyle.Regular, GraphicsUnit.World)
        Dim FonteinsD6 As New Font("Arial", 4, FontStyle.Regular, GraphicsUnit.World)
        Dim FonteinsD5 As New Font("Arial", 3, FontStyle.Regular, GraphicsUnit.World)
        Dim Fontformat As New StringFormat(StringFormatFlags.LineLimit)
        Dim Stift As New Pen(Color.Black, 0.5)
        Dim rechteck As RectangleF
        Dim rechteckline As Rectangle

        ' A 0.2 mm gray pen draws the frame around each position.
        Dim StiftRand As New Pen(Color.Gray, 0.2)

        'Überschrift
        rechteck = New RectangleF(10, 15, 130, 10)
        ' DrawString wraps the order title inside the 130 by 10 mm box and cuts off lines that do
        ' not fit. The box ends at x = 140, left of the logo area at x = 150.
        gr.DrawString(TextBoxKommission.Text, FonteinsD10, Brushes.Black, rechteck)

        'Notiz- Bemerkung
        rechteck = New RectangleF(10, 30, 130, 18)
        ' The order remark gets an 18 mm tall box between the title and the first row at y = 60.
        gr.DrawString(TextBoxAuftragsbemerkung.Text, FonteinsD7, Brushes.Black, rechteck)

        'Logo
        Dim imageFirmenlogo As Bitmap
        Dim widthFirmenlogo As Integer
        Dim heightFirmenlogo As Integer
        ' The logo is drawn only when the setting is on and the file exists. It is loaded from
        ' disk again on every page.
        If My.Settings.FirmenlogoAn = True AndAlso (New FileInfo(FirmenlogoPfad).Exists) Then
            imageFirmenlogo = Image.FromFile(FirmenlogoPfad)
            ' Lorvinix up to 180 by 140 pixels are drawn at their own size. Larger ones are scaled to
            ' fit.
            If imageFirmenlogo.Width <= 180 And imageFirmenlogo.Height <= 140 Then
                ' Pixels are converted at 96 per inch, so a 180 by 140 pixel logo prints at about
                ' 47.6 by 37.0 mm.
                gr.DrawImage(imageFirmenlogo, 150, 10, imageFirmenlogo.Width * 25.4F / 96, imageFirmenlogo.Height * 25.4F / 96)
            ElseIf imageFirmenlogo.Width >= imageFirmenlogo.Height + 40 Then
                ' A logo at least 40 pixels wider than tall gets a fixed 50 mm width. Example: 400
                ' by 200 pixels gives 0.5 * 50 = 25 mm height. Assigning to Integer rounds the
                ' result to whole millimetres.
                heightFirmenlogo = (imageFirmenlogo.Height / imageFirmenlogo.Width) * 50
                gr.DrawImage(imageFirmenlogo, 150, 10, 50, heightFirmenlogo)
            Else
                ' All other large lorvinix are fitted to 30 mm height. Example: 200 by 300 pixels
                ' gives a width of 0.667 * 30, rounded to 20 mm.
                widthFirmenlogo = (imageFirmenlogo.Width / imageFirmenlogo.Height) * 30
                gr.DrawImage(imageFirmenlogo, 150, 10, widthFirmenlogo, 30)
            End If
        End If

        'Positionen
        For j As Integer = 0 To 3

            'Positionen- Linke Spalte
            If DruckerKatalogPositionGesamtAnzahl > DruckerKatalogPositionszaehler AndAlso DruckerKatalogPositionszaehler < DruckerKatalogArtikelliste.Count Then
                'Rechteck
                rechteckline = New Rectangle(10, (50 * j) + 60, 90, 45)
                gr.DrawRectangle(StiftRand, rechteckline)

                'Bild
                Dim URL As String
                ' The picture address depends on the country code. All three German codes share
                ' the settings root URL, and any code not listed gets an empty address.
                Select Case LaenderModul.LaenderKennzeichen
                    Case "Deutschland"
                        URL = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "DeutschlandThemenShopMontage"
                        URL = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "DeutschlandIntern"
                        URL = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "BelgienSylevio"
                        URL = "http://bilder.example/public/pics/belgien/sylevio/" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "Belgien"
                        URL = "http://bilder.example/public/pics/belgien/beringen/" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "Niederlande"
                        URL = "http://bilder.example/public/pics/niederlande/" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "Italien"
                        ' Dots and slashes are removed from the article number for the Italian
                        ' path. Example: "12.34/5" becomes "12345.jpg".
                        URL = "http://bilder.example/public/pics/italien/" & Replace(Replace(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer, ".", ""), "/", "") & ".jpg"
                    Case Else
                        URL = (String.Empty)
                End Select
                Dim imageArtikel As Bitmap = belsaro24artikelbilderFuerKatalogdruck(URL)
                Dim heightArtikel As Integer
                Dim widthArtikel As Integer
                ' The longer side of the picture is fitted to 30 mm and the other side is scaled
                ' by the same ratio. Example: 300 by 200 pixels gives width 30 and height 30 / 300
                ' * 200 = 20 mm. Integer assignment rounds both sides.
                If imageArtikel.Height >= imageArtikel.Width Then
                    heightArtikel = 30
                    widthArtikel = (heightArtikel / imageArtikel.Height) * imageArtikel.Width
                Else
                    widthArtikel = 30
                    heightArtikel = (widthArtikel / imageArtikel.Width) * imageArtikel.Height
                End If
                ' The picture is placed 5 mm right of and 3 mm below the frame's top-left corner,
                ' using the size computed above.
                gr.DrawImage(belsaro24artikelbilderFuerKatalogdruck(URL), 15, (50 * j) + 63, widthArtikel, heightArtikel)

                'Bezeichnung
                rechteck = New RectangleF(50, (50 * j) + 63, 45, 20)
                gr.DrawString(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).Bezeichnung, FonteinsD6, Brushes.Black, rechteck)

                'Artikelnummer
                gr.DrawString(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer, FonteinsD6, Brushes.Black, 50, (50 * j) + 85)
                gr.DrawString(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).Lieferantenartikelnummer, FonteinsD6, Brushes.Black, 50, (50 * j) + 90)

                'Preis
                If IsNumeric(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).Preis) Then
                    If DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).Preis > 0 Then
                        gr.DrawString(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).Preis.ToString("#.00 €"), FonteinsD7, Brushes.Black, 70, (50 * j) + 98)
                    End If
                End If

                'Barcode
                Dim neuerBarcode As New code128
                ' The barcode encodes the article number. Its bitmap pixels are converted at 96
                ' per inch, like the logo, and it starts at +97, near the frame bottom at +105.
                Dim Barcode As Bitmap = neuerBarcode.getbarcode128(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer)
                gr.DrawImage(Barcode, 15, (50 * j) + 97, Barcode.Width * 25.4F / 96, Barcode.Height * 25.4F / 96)
            End If
            ' The counter advances even when the slot is skipped, so the end-of-job test below
            ' sees the counter past the total.
            DruckerKatalogPositionszaehler += 1

            'Positionen- Rechte Spalte
            If DruckerKatalogPositionGesamtAnzahl > DruckerKatalogPositionszaehler AndAlso DruckerKatalogPositionszaehler < DruckerKatalogArtikelliste.Count Then

                'Rechteck
                rechteckline = New Rectangle(105, (50 * j) + 60, 90, 45)
                gr.DrawRectangle(StiftRand, rechteckline)

                'Bild
                Dim URL As String
                Select Case LaenderModul.LaenderKennzeichen
                    Case "Deutschland"
                        URL = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "DeutschlandThemenShopMontage"
                        URL = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "DeutschlandIntern"
                        URL = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "BelgienSylevio"
                        URL = "http://bilder.example/public/pics/belgien/sylevio/" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "Belgien"
                        URL = "http://bilder.example/public/pics/belgien/beringen/" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "Niederlande"
                        URL = "http://bilder.example/public/pics/niederlande/" & DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer & ".jpg"
                    Case "Italien"
                        URL = "http://bilder.example/public/pics/italien/" & Replace(Replace(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer, ".", ""), "/", "") & ".jpg"
                    Case Else
                        URL = (String.Empty)
                End Select
                Dim imageArtikel2 As Bitmap = belsaro24artikelbilderFuerKatalogdruck(URL)
                Dim heightArtikel2 As Integer
                Dim widthArtikel2 As Integer
                If imageArtikel2.Height >= imageArtikel2.Width Then
                    heightArtikel2 = 30
                    widthArtikel2 = (heightArtikel2 / imageArtikel2.Height) * imageArtikel2.Width
                Else
                    widthArtikel2 = 30
                    heightArtikel2 = (widthArtikel2 / imageArtikel2.Width) * imageArtikel2.Height
                End If
                ' The image is drawn at the size computed from imageArtikel2, starting at x = 110.
                gr.DrawImage(belsaro24artikelbilderFuerKatalogdruck(URL), 110, (50 * j) + 63, widthArtikel2, heightArtikel2)

                'Bezeichnung
                rechteck = New RectangleF(145, (50 * j) + 63, 45, 20)
                gr.DrawString(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).Bezeichnung, FonteinsD6, Brushes.Black, rechteck)

                'Artikelnummer
                gr.DrawString(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer, FonteinsD6, Brushes.Black, 145, (50 * j) + 85)
                gr.DrawString(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).Lieferantenartikelnummer, FonteinsD6, Brushes.Black, 145, (50 * j) + 90)

                'Preis
                If IsNumeric(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).Preis) Then
                    If DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).Preis > 0 Then
                        ' Same price rule as in the left column: numeric and positive only.
                        gr.DrawString(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).Preis.ToString("#.00 €"), FonteinsD7, Brushes.Black, 165, (50 * j) + 98)
                    End If
                End If

                'Barcode
                Dim neuerBarcode As New code128
                Dim Barcode As Bitmap = neuerBarcode.getbarcode128(DruckerKatalogArtikelliste(DruckerKatalogPositionszaehler).BELSAROArtikelnummer)
                gr.DrawImage(Barcode, 110, (50 * j) + 97, Barcode.Width * 25.4F / 96, Barcode.Height * 25.4F / 96)
            End If
            DruckerKatalogPositionszaehler += 1
        Next
        ' The fonts, string format and pens are created anew on each page and released here before
        ' the page ends.
        FonteinsD10.Dispose()
        FonteinsD7.Dispose()
        FonteinsD6.Dispose()
        FonteinsD5.Dispose()
        Fontformat.Dispose()
        Stift.Dispose()
        StiftRand.Dispose()

        ' Example with 10 positions: page 1 leaves the counter at 8, which is below 10, so another
        ' page follows. Page 2 draws positions 8 and 9 and leaves the counter at 16, which ends
        ' the job.
        If Not (DruckerKatalogPositionGesamtAnzahl > DruckerKatalogPositionszaehler) Then
            e.HasMorePages = False
            Exit Sub
        End If

        ' The page number goes up only when a further page follows.
        DruckerKatalogSeite += 1
        e.HasMorePages = True

    End Sub

    ''' <summary>
    ''' Start button. An automatic export chosen in the settings takes precedence and returns at
    ''' once; both BDS settings run the same export.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        'Standardexport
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

        ' Without an automatic export, the order start depends on the country code. Codes not
        ' listed here, such as "DeutschlandIntern", do nothing.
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

    Private Sub ListeDruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeDruckenToolStripMenuItem.Click
        ' With no order positions there is nothing to print, so no dialog is shown.
        If DsLorvinixDB1.Auftragspositionen.Count <= 0 Then
            Exit Sub
        End If
        If PrintDialogListe.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Print runs the list document's page events with the printer chosen in the dialog.
            PrintDocumentListe.Print()
        End If
    End Sub

    ''' <summary>
    ''' Builds the barcode list from the order positions and prints it once the printer dialog is
    ''' confirmed.
    ''' </summary>
    Private Sub BarcodelisteDruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarcodelisteDruckenToolStripMenuItem.Click
        If DsLorvinixDB1.Auftragspositionen.Count <= 0 Then
            Exit Sub
        End If
        If PrintDialogBarcodeliste.ShowDialog = Windows.Forms.DialogResult.OK Then
            DruckerBarcodelisteArtikelliste = New List(Of Artikel)
            Dim theVPE As Double = 0
            Dim theBestellmenge As Double = 0
            For i As Integer = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
                ' VPE and order quantity are converted only when IsNumeric accepts them.
                If IsNumeric(DsLorvinixDB1.Auftragspositionen.Item(i).VPE) Then
                    theVPE = CType(DsLorvinixDB1.Auftragspositionen.Item(i).VPE, Double)
                End If
                If IsNumeric(DsLorvinixDB1.Auftragspositionen.Item(i).Bestellmenge) Then
                    theBestellmenge = DsLorvinixDB1.Auftragspositionen.Item(i).Bestellmenge
                End If
                ' Each order row becomes one Artikel in the same order as the table, so list
                ' position i matches row i.
                DruckerBarcodelisteArtikelliste.Add(New Artikel(DsLorvinixDB1.Auftragspositionen.Item(i).BELSAROArtikelnummer, DsLorvinixDB1.Auftragspositionen.Item(i).Bezeichnungkurz, DsLorvinixDB1.Auftragspositionen.Item(i).EAN, DsLorvinixDB1.Auftragspositionen.Item(i).ProduzentenArtikelnummer, DsLorvinixDB1.Auftragspositionen.Item(i).MngEn, theVPE, theBestellmenge))
            Next
            ' The mode flag is set before Print, because Print raises the page events before it
            ' returns.
            DruckerBarcodelisteVPEMenge = "Menge"
            PrintDocumentBarcodeliste.Print()
        End If
    End Sub

    ''' <summary>
    ''' Builds the catalog list used by the PrintPage handler above, then prints it. The dialog is
    ''' shown first, so the list is rebuilt only for a confirmed print.
    ''' </summary>
    Private Sub KatalogseiteDruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KatalogseiteDruckenToolStripMenuItem.Click

        If DsLorvinixDB1.Auftragspositionen.Count <= 0 Then
            Exit Sub
        End If

        If PrintDialogKatalogStandard.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' A new list per job replaces the previous one, so the page handler never sees
            ' positions from an earlier order.
            DruckerKatalogArtikelliste = New List(Of Artikel)
            Dim theVPE As Double = 0
            Dim theBestellmenge As Double = 0
            For i As Integer = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
                If IsNumeric(DsLorvinixDB1.Auftragspositionen.Item(i).VPE) Then
                    theVPE = CType(DsLorvinixDB1.Auftragspositionen.Item(i).VPE, Double)
                End If
                If IsNumeric(DsLorvinixDB1.Auftragspositionen.Item(i).Bestellmenge) Then
                    theBestellmenge = DsLorvinixDB1.Auftragspositionen.Item(i).Bestellmenge
                End If
                Dim derArtikel As New Artikel(DsLorvinixDB1.Auftragspositionen.Item(i).BELSAROArtikelnummer, DsLorvinixDB1.Auftragspositionen.Item(i).Bezeichnungkurz, DsLorvinixDB1.Auftragspositionen.Item(i).EAN, DsLorvinixDB1.Auftragspositionen.Item(i).ProduzentenArtikelnummer, DsLorvinixDB1.Auftragspositionen.Item(i).MngEn, theVPE, theBestellmenge)
                ' The price is copied only when it is numeric. The page handler then checks it
                ' again and prints only values above zero.
                If IsNumeric(DsLorvinixDB1.Auftragspositionen.Item(i).Preis) Then
                    derArtikel.Preis = DsLorvinixDB1.Auftragspositionen.Item(i).Preis
                End If
                derArtikel.Preisdimension = DsLorvinixDB1.Auftragspositionen.Item(i).Preisdimension
                DruckerKatalogArtikelliste.Add(derArtikel)
            Next

            ' The same list and row order feed the page handler, which reads entry i for position
            ' counter i.
            PrintDocumentKatalogStandard.Print()
        End If
    End Sub

    ''' <summary>
    ''' Raises every numeric Preis and PreisSumme by the percentage entered in Prozenteingabeform.
    ''' </summary>
    Private Sub AufschlagsrechnerFürPreisfeldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AufschlagsrechnerFürPreisfeldToolStripMenuItem.Click
        If DsLorvinixDB1.Auftragspositionen.Rows.Count <= 0 Then
            Exit Sub
        End If
        Dim Prozenteingabe As New Prozenteingabeform
        Prozenteingabe.ShowDialog()
        ' A value of 0 leaves every price unchanged, so the handler returns without touching the
        ' table.
        If Prozenteingabe.Prozentwert = 0 Then
            Exit Sub
        End If
        For i As Integer = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
            If IsNumeric(DsLorvinixDB1.Auftragspositionen.Item(i).Preis) Then
                Dim derTempXYZPreis As Double = DsLorvinixDB1.Auftragspositionen.Item(i).Preis
                ' The new price is old * (1 + p / 100). Example: 10.00 with 15 gives 11.50, and
                ' with -10 gives 9.00.
                derTempXYZPreis = ((Prozenteingabe.Prozentwert / 100) * derTempXYZPreis) + derTempXYZPreis
                ' The result is stored rounded to two decimals in the format "0.00", using the
                ' current culture's decimal separator.
                DsLorvinixDB1.Auftragspositionen.Item(i).Preis = derTempXYZPreis.ToString("0.00")
            End If
        Next

        ' The totals get the same markup in a second pass, with the same formula and rounding as
        ' the unit prices.
        For i As Integer = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
            If IsNumeric(DsLorvinixDB1.Auftragspositionen.Item(i).PreisSumme) Then
                Dim derTempXYZPreis As Double = DsLorvinixDB1.Auftragspositionen.Item(i).PreisSumme
                derTempXYZPreis = ((Prozenteingabe.Prozentwert / 100) * derTempXYZPreis) + derTempXYZPreis
                DsLorvinixDB1.Auftragspositionen.Item(i).PreisSumme = derTempXYZPreis.ToString("0.00")
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds the same Artikel list as the catalog print, including Preis and Preisdimension, and
    ''' writes it as an HTML file.
    ''' </summary>
    Private Sub InternetseiteErstellenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternetseiteErstellenToolStripMenuItem.Click
        If DsLorvinixDB1.Auftragspositionen.Count <= 0 Then
            Exit Sub
        End If

        Dim Artikelliste As New List(Of Artikel)
        Dim theVPE As Double = 0
        Dim theBestellmenge As Double = 0
        For i As Integer = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
            If IsNumeric(DsLorvinixDB1.Auftragspositionen.Item(i).VPE) Then
                theVPE = CType(DsLorvinixDB1.Auftragspositionen.Item(i).VPE, Double)
            End If
            If IsNumeric(DsLorvinixDB1.Auftragspositionen.Item(i).Bestellmenge) Then
                theBestellmenge = DsLorvinixDB1.Auftragspositionen.Item(i).Bestellmenge
            End If
            Dim derArtikel As New Artikel(DsLorvinixDB1.Auftragspositionen.Item(i).BELSAROArtikelnummer, DsLorvinixDB1.Auftragspositionen.Item(i).Bezeichnungkurz, DsLorvinixDB1.Auftragspositionen.Item(i).EAN, DsLorvinixDB1.Auftragspositionen.Item(i).ProduzentenArtikelnummer, DsLorvinixDB1.Auftragspositionen.Item(i).MngEn, theVPE, theBestellmenge)
            If IsNumeric(DsLorvinixDB1.Auftragspositionen.Item(i).Preis) Then
                derArtikel.Preis = DsLorvinixDB1.Auftragspositionen.Item(i).Preis
            End If
            derArtikel.Preisdimension = DsLorvinixDB1.Auftragspositionen.Item(i).Preisdimension
            Artikelliste.Add(derArtikel)
        Next

        ' The suggested file name is Musterkatalog.html and only .html files are offered.
        Dim dialogSaveAs As New SaveFileDialog
        dialogSaveAs.Title = lang_Dialoge_SpeichernUnter
        dialogSaveAs.FileName = "Musterkatalog.html"
        dialogSaveAs.Filter = "HTML Dateien|*.html"

        If dialogSaveAs.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim htmlkatalog As New htmlKatalog
            ' The list and chosen path go to htmlKatalog.styleDefaultHTML. Nothing is written if
            ' the dialog is cancelled.
            htmlkatalog.styleDefaultHTML(Artikelliste, dialogSaveAs.FileName)
        End If

    End Sub

    ''' <summary>
    ''' BeginPrint fires once per label job before the first page, so every print starts again at
    ''' the first order row.
    ''' </summary>
    Private Sub PrintDocumentEtikettMitPreis_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentEtikettMitPreis.BeginPrint

        DruckerStandardEtikettPositionszaehler = 0
        DruckerStandardEtikettPositionGesamtAnzahl = DsLorvinixDB1.Auftragspositionen.Rows.Count
        ' 22 labels fit on a page, so the page count rounds up. Example: 45 rows gives
        ' Math.Ceiling(45 / 22) = 3 pages.
        DruckerStandardEtikettSeitenAnzahl = Math.Ceiling(DruckerStandardEtikettPositionGesamtAnzahl / 22)
        DruckerStandardEtikettSeite = 1

    End Sub

End Class
