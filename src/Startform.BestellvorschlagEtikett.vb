' Handles the start form's order actions: submitting an order, loading a saved order proposal,
' searching articles, and printing shelf labels. Submitting first checks the configured automatic
' export mode and falls back to the country code to choose an order routine. A proposal file is
' read into the Auftragspositionen table of DsLorvinixDB1, and its commission text is put into
' TextBoxKommission. Label printing shares form-level counters between BeginPrint, which resets
' them, and PrintPage, which advances them one position per label across pages. The catalogue
' print sets its own counters here and empties a temporary image folder when the job ends.
Imports System.Drawing.Printing
Imports System.ServiceModel
Imports System.IO
Imports System.Web
Imports System.Data.OleDb
Imports System.Xml.Serialization
Imports System.Text
Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The export setting takes priority, and the country code is only consulted when the setting
    ''' matches none of the five automatic export names. Both the BDS and the scanner-data BDS modes
    ''' call bdsExportAutomatisch. "Deutschland" passes True to AuftragStartenNeu, while Belgium,
    ''' BelgienSylevio, the Netherlands, the Czech Republic and Italy pass False.
    ''' </summary>
    Private Sub AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AuftragZurVBHÜbermittelnUndDruckenToolStripMenuItem.Click
        Select Case My.Settings.AutomatischerExport


            Case "Automatischer BDS Export"


                bdsExportAutomatisch()


            Case "Automatischer Vamos Export"


                VamosExportAutomatisch()


            Case "Automatischer Cantor Export"


                cantorExport()


            Case "Automatischer CSV BELSARO Export"


                csvExportBELSAROAutomatisch()


            Case "Automatischer Scannerdaten BDS Export"


                bdsExportAutomatisch()


            Case Else
                ' Country codes not listed here, "England" for example, start no order at all,
                ' because this Select has no Case Else.
                Select Case LaenderModul.LaenderKennzeichen


                    Case "Deutschland"


                        AuftragStartenNeu("VBHandPrint", True)


                    Case "DeutschlandInternNeu2014"


                        AuftragStartenEasyScanIntern("VBHandPrint")


                    Case "DeutschlandThemenShopMontage"


                        AuftragStartenThemenShopMontage("VBHandPrint")


                    Case "DeutschlandIntern"


                        AuftragStartenBELSAROIntern("VBHandPrint", "LAGERAUFTRAG")


                    Case "BelgienSylevio"


                        AuftragStartenNeu("VBHandPrint", False)


                    Case "Belgien"


                        AuftragStartenNeu("VBHandPrint", False)


                    Case "Griechenland"


                        AuftragStartenGriechenland("VBHandPrint")


                    Case "Niederlande"


                        AuftragStartenNeu("VBHandPrint", False)


                    Case "Tschechien"


                        AuftragStartenNeu("VBHandPrint", False)


                    Case "Italien"


                        AuftragStartenNeu("VBHandPrint", False)


                End Select


        End Select
    End Sub


    Private Sub ToolStripDropDownButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripDropDownButton5.Click
        Dim f As New ArtikelScan
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' An empty AusgewaehlteDateiPfad means the dialog closed without a choice. The proposal is
    ''' loaded before it is optionally deleted, so a file is only removed after its positions were
    ''' read. A False result and an exception from BestellvorschlagLoeschen both show the same
    ''' message.
    ''' </summary>
    Private Sub BestellvorschlagLadenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BestellvorschlagLadenToolStripMenuItem.Click
        Dim f As New BestellvorschlagAuswaehlen()
        f.ShowDialog()
        If Not f.AusgewaehlteDateiPfad = String.Empty Then
            Dim BestellDatei As New FileInfo(f.AusgewaehlteDateiPfad)

            If BestellDatei.Exists Then
                Cursor.Current = Cursors.WaitCursor
                BestellvorschlagLadenBELSARO24OfflineWarenkorb(BestellDatei.FullName)
                Cursor.Current = Cursors.Default
                Try
                    If f.Bestellvorschlag_Loeschen Then
                        If Not f.BestellvorschlagLoeschen(f.AusgewaehlteDateiPfad) Then
                            MsgBox(languageModule.lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden)
                        End If
                    End If
                Catch ex As Exception
                    MsgBox(languageModule.lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden)
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the current order positions with the proposal's, then reads the commission. Both
    ''' steps run only if the file still exists at the moment of the call.
    ''' </summary>
    Private Sub BestellvorschlagLadenBELSARO24OfflineWarenkorb(ByVal DateiPfad As String)
        Dim BestellDatei As New FileInfo(DateiPfad)

        If BestellDatei.Exists Then

            Dim bestellvorschlag = BestellvorschlagLaden(BestellDatei.FullName)

            ' An empty proposal leaves the existing positions untouched and does not save them as
            ' the last open order, but the commission below is still read.
            If bestellvorschlag.Count > 0 Then
                DsLorvinixDB1.Auftragspositionen.Clear()
                For y = 0 To bestellvorschlag.Count - 1
                    ' The arguments are matched by position to the typed row's column order, and
                    ' empty strings fill the columns the proposal does not supply. Any column
                    ' added to or reordered in Auftragspositionen means this call has to change.
                    DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(bestellvorschlag(y).BELSAROArtikelnummer, bestellvorschlag(y).Lieferantenartikelnummer, bestellvorschlag(y).EAN, "", bestellvorschlag(y).Bezeichnung, bestellvorschlag(y).Menge, bestellvorschlag(y).Preis, "", "", "", "", bestellvorschlag(y).Preisdimension, bestellvorschlag(y).VPE, bestellvorschlag(y).Mengeneinheit, "", "", "", bestellvorschlag(y).Min, bestellvorschlag(y).Max, bestellvorschlag(y).Richtmenge, bestellvorschlag(y).Lagerort, bestellvorschlag(y).Artikelkennzeichen, bestellvorschlag(y).Artikelauftragsart, bestellvorschlag(y).PreisSumme, bestellvorschlag(y).Lieferantenartikelnummer2, bestellvorschlag(y).Kategorie, bestellvorschlag(y).Produktgruppe, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")

                Next
                ' Runs once, after all rows are added, so the saved order holds the complete
                ' proposal.
                letzteOffeneBestellungSpeichern()

            End If
            ' The commission is cut to its first 20 characters, so a 25-character text keeps
            ' characters 1 to 20. A Nothing result makes Length throw, and that case clears the
            ' text box just as a failed read does.
            Try
                Dim kommission As String = BestellvorschlagKommissionLaden(BestellDatei.FullName)
                If kommission.Length > 20 Then
                    kommission = Strings.Left(kommission, 20)
                End If
                TextBoxKommission.Text = kommission
            Catch
                TextBoxKommission.Text = ""
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only "Deutschland" and "DeutschlandThemenShopMontage" open BestellungenVerwalten, and every
    ''' other country code opens BestellungenAnzeigen.
    ''' </summary>
    Private Sub ÜbermittelteAufträgeAnzeigemToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ÜbermittelteAufträgeAnzeigemToolStripMenuItem.Click
        Select Case LaenderModul.LaenderKennzeichen
            Case "Deutschland"
                Dim f As New BestellungenVerwalten()
                f.ShowDialog()
            Case "DeutschlandThemenShopMontage"
                Dim f As New BestellungenVerwalten()
                f.ShowDialog()
            Case Else
                Dim f As New BestellungenAnzeigen()
                f.ShowDialog()
        End Select

    End Sub

    ''' <summary>
    ''' Opens the country's shop site in the default browser through Process.Start. Unknown codes
    ''' get the same site as "Deutschland".
    ''' </summary>
    Private Sub ToolStripDropDownButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripDropDownButton4.Click
        Select Case LaenderModul.LaenderKennzeichen
            Case "Deutschland"
                Process.Start("http://www.shop-de.example")
            Case "DeutschlandThemenShopMontage"
                Process.Start("http://www.shop-de.example")
            Case "BelgienSylevio"
                Process.Start("http://www.partner-be.example")
            Case "Belgien"
                Process.Start("http://www.shop-be.example")
            Case "Griechenland"
                Process.Start("http://www.shop-gr.example")
            Case "Niederlande"
                Process.Start("http://shop.shop-nl.example/pls/shop/shp_security_pa.authenticate?username=GUESTNL&password=PASSWORD_PLACEHOLDER&taal=NL ")
            Case "England"
                Process.Start("http://www.shop-gb.example")
            Case "Italien"
                Process.Start("http://www.shop-it.example")
            Case "Tschechien"
                Process.Start("http://www.shop-cz.example")
            Case Else
                Process.Start("http://www.shop-de.example")
        End Select

    End Sub

    Private Sub ProgrammupdateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ProgrammupdateToolStripMenuItem.Click
        Process.Start("http://updates.example")
    End Sub

    Private Sub LabelWeitereBestellmöglichkeiten_Click(sender As System.Object, e As System.EventArgs) Handles LabelWeitereBestellmöglichkeiten.Click


    End Sub

    Private Sub BausätzeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim f As New BausaetzeAnzeigen()

        f.Show()
    End Sub

    ''' <summary>
    ''' Called once per print job before the first page, so each job starts at position 0. PrintPage
    ''' fills at most 22 labels per page (11 rows of 2), so 45 positions give Ceiling(45 / 22) = 3
    ''' pages. "/" is floating-point division here, so Ceiling rounds a partial page up.
    ''' </summary>
    Private Sub PrintDocumentStandardEtikett_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentStandardEtikett.BeginPrint
        DruckerStandardEtikettPositionszaehler = 0
        DruckerStandardEtikettPositionGesamtAnzahl = DsLorvinixDB1.Auftragspositionen.Rows.Count
        DruckerStandardEtikettSeitenAnzahl = Math.Ceiling(DruckerStandardEtikettPositionGesamtAnzahl / 22)
        DruckerStandardEtikettSeite = 1
    End Sub

    ''' <summary>
    ''' Draws up to 11 rows spaced 25 mm apart, starting bV = 11 mm from the top, with a left label
    ''' at x = 10 and a right label at x = 115. With 25 positions, page 2 prints positions 22 and 23
    ''' in row 0 and position 24 on the left of row 1. Rows 2 to 10 then only raise the counter to
    ''' 34, and because 25 &lt;= 34 the job ends.
    ''' </summary>
    Private Sub PrintDocumentStandardEtikett_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentStandardEtikett.PrintPage
        'Etiketten Größe
        Dim bV As Integer = 11
        ' Left margin in mm. It is also added to the right column's 105 mm offset, so changing it
        ' shifts both labels.
        Dim span As Integer = 10
        Dim g As Drawing.Graphics = e.Graphics
        ' Millimetres as world units, since Mono places text and pictures without PageUnit.
        g.PageUnit = GraphicsUnit.Point
        ' 72 / 25.4 is about 2.835 points per millimetre, so world x = 10 lands 28.35 points from
        ' the left edge.
        g.Transform = New Drawing2D.Matrix(72 / 25.4, 0, 0, 72 / 25.4, 0, 0)
        ' Font sizes are given in millimetres (world units), so the text height does not depend on
        ' the page unit.
        Dim ItemCodeFont2 As Font = New Font("Arial", 7, FontStyle.Regular, GraphicsUnit.World)
        Dim ItemDescFont As Font = New Font("Arial", 5, FontStyle.Regular, GraphicsUnit.World)
        Dim ItemDescFontSmall As Font = New Font("Arial", 4, FontStyle.Regular, GraphicsUnit.World)
        Dim printFontSmall As Font = New Font("Arial", 3, FontStyle.Regular, GraphicsUnit.World)
        Dim StringDisplayFormat As StringFormat = New StringFormat(StringFormatFlags.LineLimit)
        ' Pen widths are in world units, so 0.5 and 0.2 mean millimetres.
        Dim linePen As Pen = New Pen(Color.Black, 0.5)
        Dim dottedLinePen As Pen = New Pen(Color.Gray, 0.2)
        Dim x, y As Integer
        For y = 0 To 10
            ' The outer test uses the total captured in BeginPrint, while the inner tests use the
            ' live row count. If the table shrinks during the job, the missing positions are
            ' simply not drawn.
            If DruckerStandardEtikettPositionGesamtAnzahl > DruckerStandardEtikettPositionszaehler Then
                If DruckerStandardEtikettPositionszaehler < DsLorvinixDB1.Auftragspositionen.Rows.Count Then
                    ' The gray separator runs from 10 to 200 mm above each row. It is drawn only
                    ' when the row's left label is printed.
                    g.DrawLine(dottedLinePen, 10, (25) * y + bV, 200, (25) * y + bV)
                    Dim barcode As New code128()

                    'Barcode 1
                    Dim image As Bitmap
                    ' For Italy, dots and slashes are removed before Code 128 encoding, so
                    ' "12.345/6" is encoded as "123456". The text printed under the barcode keeps
                    ' the original form.
                    Select Case LaenderModul.LaenderKennzeichen
                        Case "Italien"
                            image = barcode.getbarcode128(Replace(Replace(DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer, ".", ""), "/", ""))
                        Case Else
                            image = barcode.getbarcode128(DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer)
                    End Select


                    ' The world unit is millimetres, so every coordinate here is in mm. The left
                    ' label starts at x = 10 (span). The right label starts at x = 115.
                    g.DrawImage(image, 0 + span, (25) * y + 1 + bV, image.Width * 25.4F / 96, image.Height * 25.4F / 96)
                    ' Vertical offsets are measured from the row top: barcode +1, article and
                    ' producer numbers +8, short description +14 (+15 on the right label), VPE and
                    ' unit +2 beside the barcode, and the 7 × 7 mm logo +1.
                    Dim drawRect1 = New RectangleF(0 + span, (25) * y + 14 + bV, 100 - span, 9)
                    g.DrawString((DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).Bezeichnungkurz), ItemDescFontSmall, Brushes.Black, drawRect1)

                    Dim drawRect2 = New RectangleF(0 + span, (25) * y + 8 + bV, 100 - span, 8)
                    g.DrawString((DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer), printFontSmall, Brushes.Black, drawRect2)


                    Dim drawRect3 = New RectangleF(35 + span, (25) * y + 8 + bV, 65 - span, 8)
                    g.DrawString((DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).ProduzentenArtikelnummer), printFontSmall, Brushes.Black, drawRect3)


                    Dim drawRect5 = New RectangleF(35 + span, (25) * y + 2 + bV, 65 - span, 4)
                    ' VPE and MngEn are joined with one space, for example "10 Stk".
                    g.DrawString((DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).VPE & " " & DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).MngEn), printFontSmall, Brushes.Black, drawRect5)

                    Dim drawRect6 = New RectangleF(75 + span, (25) * y + 1 + bV, 7, 7)
                    g.DrawImage(My.Resources.vbhqube_klein, drawRect6)

                    ' Advancing here makes the right label in the same row take the next position.
                    DruckerStandardEtikettPositionszaehler += 1

                End If
                ' With an odd number of positions, the right slot of the last filled row stays
                ' empty.
                If DruckerStandardEtikettPositionszaehler < DsLorvinixDB1.Auftragspositionen.Rows.Count Then

                    Dim barcode As New code128()
                    Dim image As Bitmap
                    Select Case LaenderModul.LaenderKennzeichen
                        Case "Italien"
                            image = barcode.getbarcode128(Replace(Replace(DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer, ".", ""), "/", ""))
                        Case Else
                            image = barcode.getbarcode128(DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer)
                    End Select


                    ' Converts bitmap pixels to millimetres assuming 96 pixels per inch, so a
                    ' 192-pixel-wide barcode prints 192 × 25.4 / 96 = 50.8 mm wide.
                    g.DrawImage(image, 105 + span, (25) * y + 1 + bV, image.Width * 25.4F / 96, image.Height * 25.4F / 96)
                    Dim drawRect1 = New RectangleF(105 + span, (25) * y + 15 + bV, 100 - span, 9)
                    g.DrawString((DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).Bezeichnungkurz), ItemDescFontSmall, Brushes.Black, drawRect1)

                    Dim drawRect2 = New RectangleF(105 + span, (25) * y + 8 + bV, 100 - span, 9)
                    g.DrawString((DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).BELSAROArtikelnummer), printFontSmall, Brushes.Black, drawRect2)


                    Dim drawRect3 = New RectangleF(140 + span, (25) * y + 8 + bV, 65 - span, 8)
                    g.DrawString((DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).ProduzentenArtikelnummer), printFontSmall, Brushes.Black, drawRect3)


                    Dim drawRect5 = New RectangleF(140 + span, (25) * y + 2 + bV, 65 - span, 4)
                    g.DrawString((DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).VPE & " " & DsLorvinixDB1.Auftragspositionen(DruckerStandardEtikettPositionszaehler).MngEn), printFontSmall, Brushes.Black, drawRect5)
                    Dim drawRect6 = New RectangleF(180 + span, (25) * y + 1 + bV, 7, 7)
                    g.DrawImage(My.Resources.vbhqube_klein, drawRect6)
                    DruckerStandardEtikettPositionszaehler += 1

                End If
            Else
                ' Empty rows still advance the counter past the total. Only the <= comparison
                ' below reads it afterwards, so the overshoot does not change the result.
                DruckerStandardEtikettPositionszaehler += 1
            End If
        Next
        ' The fonts and pens are created anew for every page, so they are released at the end of
        ' each page.
        ItemCodeFont2.Dispose()
        ItemDescFont.Dispose()
        ItemDescFontSmall.Dispose()
        printFontSmall.Dispose()
        StringDisplayFormat.Dispose()
        linePen.Dispose()
        dottedLinePen.Dispose()
        ' Ends the job once every position has been used. Otherwise PrintPage runs again for the
        ' next page, with the counter continuing where this page stopped.
        If DruckerStandardEtikettPositionGesamtAnzahl <= DruckerStandardEtikettPositionszaehler Then
            e.HasMorePages = False
        Else
            DruckerStandardEtikettSeite += 1
            e.HasMorePages = True
        End If
    End Sub

    Private Sub ArtikelgruppenBausätzeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ArtikelgruppenBausätzeToolStripMenuItem.Click
        Dim f As New BausaetzeAnzeigen()
        f.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds the filter on every key release so that the typed text matches anywhere in eight
    ''' columns through LIKE '*text*'. The square brackets around column names allow names that
    ''' contain spaces. An invalid expression is reported in a message box.
    ''' </summary>
    Private Sub TextBoxSuche_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBoxSuche.KeyUp
        Try
            BindingSource1.Filter = String.Format("[BezeichnungKurz] LIKE '*{0}*' OR [EAN] LIKE '*{0}*' OR " & "[Produzenten Artikelnummer] LIKE '*{0}*' OR [BELSARO Artikelnummer] LIKE " & "'*{0}*' OR [Beschreibung] LIKE '*{0}*' OR [LieferantenArtikelnummer] " & "LIKE '*{0}*' OR [Eigene Artikelnummer] LIKE '*{0}*' OR [Lagerort] LIKE '*{0}*'", FilterWertMaskieren(TextBoxSuche.Text))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Escapes text for a DataColumn LIKE expression. [, ], * and % are wrapped in brackets so they
    ''' match as literal characters, and a single quote is doubled so it does not end the string
    ''' literal. For example, "50%'" becomes "50[%]''", and Nothing becomes an empty string.
    ''' </summary>
    Private Function FilterWertMaskieren(ByVal wert As String) As String
        If wert Is Nothing Then Return ""
        Dim ergebnis As New StringBuilder()
        For Each zeichen As Char In wert
            Select Case zeichen
                Case "["c, "]"c, "*"c, "%"c
                    ergebnis.Append("[").Append(zeichen).Append("]")
                Case "'"c
                    ergebnis.Append("''")
                Case Else
                    ergebnis.Append(zeichen)
            End Select
        Next
        Return ergebnis.ToString()
    End Function

    ''' <summary>
    ''' DruckerKatalogArtikelliste is counted when the job starts, so it must be filled before
    ''' printing begins. At 20 items per page, 41 items give Ceiling(41 / 20) = 3 pages.
    ''' </summary>
    Private Sub PrintDocumentKatalogStandard_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentKatalogStandard.BeginPrint
        DruckerKatalogPositionszaehler = 0
        DruckerKatalogPositionGesamtAnzahl = DruckerKatalogArtikelliste.Count
        DruckerKatalogSeitenAnzahl = Math.Ceiling(DruckerKatalogPositionGesamtAnzahl / 20)
        DruckerKatalogSeite = 1
    End Sub

    ''' <summary>
    ''' Empties the temporary image folder once the whole catalogue job has finished, not after each
    ''' page.
    ''' </summary>
    Private Sub PrintDocumentKatalogStandard_EndPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentKatalogStandard.EndPrint
        ClearTempBilderordner()
    End Sub

End Class
