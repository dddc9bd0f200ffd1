' Builds order positions and handles the main form's grid and menu actions. The
' ArtikelPositionHinzufuegen methods each fill one fixed 46-slot row of the Auftragspositionen
' table in DsLorvinixDB1 and fix its kind letter and order type. They add nothing while
' PreisLieferzeitAbfrageAktiv is True. A double-click on the article grid picks a path from the
' kind letter in cell 15: a cutting or colour-mixing dialog, or a quantity dialog followed by a
' row add. After each quantity-based add, and after each edit in the order grid, the handlers call
' OrderFunktionen.letzteOffeneBestellungSpeichern. The menu handlers open forms, or reload cost
' centres and store the first one as the default delivery address.
Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inside these methods the parameters Min, Max, Richtmenge, Lagerort and BELSAROInformation
    ''' hide the form fields of the same name. The row constructor is positional and takes ProdArtNr
    ''' and EAN before Bezeichnung, unlike the parameter list. Artikelkennzeichen and
    ''' Artikelauftragsart land in slots 22 and 23, Artikelpositionstext is always last, and every
    ''' unused slot gets "".
    ''' </summary>
    Public Sub ArtikelPositionHinzufuegen(ByVal BELSAROArtikelnummer As String, ByVal Bezeichnung As String, ByVal Menge As Double, ByVal ProdArtNr As String, ByVal EAN As String, ByVal VPE As String, ByVal MngE As String, ByVal Min As String, ByVal Max As String, ByVal Richtmenge As String, ByVal Lagerort As String, ByVal Artikelkennzeichen As String, ByVal Artikelauftragsart As String, ByVal Breite As String, ByVal Hoehe As String, ByVal Artikelzusatzbemerkung As String, ByVal BELSAROInformation As String, ByVal Artikelpositionstext As String)

        ' Nothing is written while a price and delivery-time query is running, so the table stays
        ' as the query left it. Callers are not told the add was refused, and in the grid handler
        ' the order is still saved afterwards.
        If PreisLieferzeitAbfrageAktiv = False Then
            ' Slots 4, 7 to 9, 11, 12 and 24 to 45 stay empty here. Slots 28, 29 and 30 to 38 are
            ' filled by the special variants below, and slot 45 by the outer-sill variant.
            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, "", Bezeichnung, Menge, "", "", "", BELSAROInformation, "", "", VPE, MngE, Artikelzusatzbemerkung, Breite, Hoehe, Min, Max, Richtmenge, Lagerort, Artikelkennzeichen, Artikelauftragsart, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", Artikelpositionstext)
        Else
            ' The message is the only effect of a refused add; no row and no exception.
            MsgBox(languageModule.lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet)
        End If

    End Sub

    ''' <summary>
    ''' Same row as ArtikelPositionHinzufuegen, plus Struktur, which goes into slot 28 (after the
    ''' four empty slots 24 to 27).
    ''' </summary>
    Public Sub ArtikelPositionHinzufuegenPlattenImZuschnitt(ByVal BELSAROArtikelnummer As String, ByVal Bezeichnung As String, ByVal Menge As Double, ByVal ProdArtNr As String, ByVal EAN As String, ByVal VPE As String, ByVal MngE As String, ByVal Min As String, ByVal Max As String, ByVal Richtmenge As String, ByVal Lagerort As String, ByVal Artikelkennzeichen As String, ByVal Artikelauftragsart As String, ByVal Breite As String, ByVal Hoehe As String, ByVal Artikelzusatzbemerkung As String, ByVal BELSAROInformation As String, ByVal Struktur As String, ByVal Artikelpositionstext As String)

        If PreisLieferzeitAbfrageAktiv = False Then
            ' Struktur sits in slot 28, the slot the window-sill variants leave empty just before
            ' IFB_TYP.
            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, "", Bezeichnung, Menge, "", "", "", BELSAROInformation, "", "", VPE, MngE, Artikelzusatzbemerkung, Breite, Hoehe, Min, Max, Richtmenge, Lagerort, Artikelkennzeichen, Artikelauftragsart, "", "", "", "", Struktur, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", Artikelpositionstext)
        Else
            MsgBox(languageModule.lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet)
        End If

    End Sub


    ''' <summary>
    ''' Same row as ArtikelPositionHinzufuegen, plus RalWert, which goes into slot 29, one slot
    ''' after the Struktur slot.
    ''' </summary>
    Public Sub ArtikelPositionHinzufuegenFuerRalFarben(ByVal BELSAROArtikelnummer As String, ByVal Bezeichnung As String, ByVal Menge As Double, ByVal ProdArtNr As String, ByVal EAN As String, ByVal VPE As String, ByVal MngE As String, ByVal Min As String, ByVal Max As String, ByVal Richtmenge As String, ByVal Lagerort As String, ByVal Artikelkennzeichen As String, ByVal Artikelauftragsart As String, ByVal Breite As String, ByVal Hoehe As String, ByVal Artikelzusatzbemerkung As String, ByVal BELSAROInformation As String, ByVal RalWert As String, ByVal Artikelpositionstext As String)

        If PreisLieferzeitAbfrageAktiv = False Then
            ' RalWert is the sixth value after Artikelauftragsart, so it lands in slot 29, and
            ' slot 28 stays empty.
            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, "", Bezeichnung, Menge, "", "", "", BELSAROInformation, "", "", VPE, MngE, Artikelzusatzbemerkung, Breite, Hoehe, Min, Max, Richtmenge, Lagerort, Artikelkennzeichen, Artikelauftragsart, "", "", "", "", "", RalWert, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", Artikelpositionstext)
        Else
            MsgBox(languageModule.lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet)
        End If

    End Sub


    ''' <summary>
    ''' Stock variant: the caller gives no kind letter or order type. The row always gets "L" and
    ''' "lager" in slots 22 and 23. EigeneArtikelnummer fills slot 4, and BELSAROInformation,
    ''' Artikelzusatzbemerkung, Breite and Hoehe (slots 10, 15, 16, 17) stay empty.
    ''' </summary>
    Public Sub ArtikelPositionHinzufuegen2012(ByVal BELSAROArtikelnummer As String, ByVal Bezeichnung As String, ByVal Menge As Double, ByVal ProdArtNr As String, ByVal EAN As String, ByVal VPE As String, ByVal MngE As String, ByVal Min As String, ByVal Max As String, ByVal Richtmenge As String, ByVal Lagerort As String, ByVal EigeneArtikelnummer As String, ByVal Artikelpositionstext As String)

        If PreisLieferzeitAbfrageAktiv = False Then
            ' Slot 4, left empty by the other variants, holds EigeneArtikelnummer here.
            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, EigeneArtikelnummer, Bezeichnung, Menge, "", "", "", "", "", "", VPE, MngE, "", "", "", Min, Max, Richtmenge, Lagerort, "L", "lager", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", Artikelpositionstext)
        Else
            MsgBox(languageModule.lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet)
        End If

    End Sub


    ''' <summary>
    ''' Extends the 2012 variant with Lieferantenartikelnummer2, Kategorie and Produktgruppe, in
    ''' slots 25, 26 and 27. Kind "L" and type "lager" stay fixed. This is the method the article
    ''' grid uses for rows with an unknown kind letter.
    ''' </summary>
    Public Sub ArtikelPositionHinzufuegen2012Zwei(ByVal BELSAROArtikelnummer As String, ByVal Bezeichnung As String, ByVal Menge As Double, ByVal ProdArtNr As String, ByVal EAN As String, ByVal VPE As String, ByVal MngE As String, ByVal Min As String, ByVal Max As String, ByVal Richtmenge As String, ByVal Lagerort As String, ByVal EigeneArtikelnummer As String, ByVal Kategorie As String, ByVal Produktgruppe As String, ByVal Lieferantenartikelnummer2 As String, ByVal Artikelpositionstext As String)

        If PreisLieferzeitAbfrageAktiv = False Then
            ' Lieferantenartikelnummer2 comes before Kategorie and Produktgruppe in the row,
            ' although it comes after them in the parameter list.
            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, EigeneArtikelnummer, Bezeichnung, Menge, "", "", "", "", "", "", VPE, MngE, "", "", "", Min, Max, Richtmenge, Lagerort, "L", "lager", "", Lieferantenartikelnummer2, Kategorie, Produktgruppe, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", Artikelpositionstext)
        Else
            MsgBox(languageModule.lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet)
        End If

    End Sub


    ''' <summary>
    ''' Window-sill variant with kind "W" and type "werzalit". Slots 25 to 27 are as in
    ''' ArtikelPositionHinzufuegen2012Zwei, then the sill fields run from slot 30 (IFB_TYP) to slot
    ''' 38.
    ''' </summary>
    Public Sub ArtikelPositionHinzufuegenInnenfensterbankWerzalit(ByVal BELSAROArtikelnummer As String, ByVal Bezeichnung As String, ByVal Menge As Double, ByVal ProdArtNr As String, ByVal EAN As String, ByVal VPE As String, ByVal MngE As String, ByVal Min As String, ByVal Max As String, ByVal Richtmenge As String, ByVal Lagerort As String, ByVal EigeneArtikelnummer As String, ByVal Kategorie As String, ByVal Produktgruppe As String, ByVal Lieferantenartikelnummer2 As String, ByVal IFB_TYP As String, ByVal IFB_Farbe As String, ByVal IFB_Ausladung As String, ByVal FB_FORM As String, ByVal FB_ANSCHRAUBSTEG As String, ByVal IFB_Abschluss_l As String, ByVal IFB_Abschluss_r As String, ByVal FB_Positionstext As String, ByVal Seitenkantentyp_Farbe As String, ByVal Artikelpositionstext As String)

        If PreisLieferzeitAbfrageAktiv = False Then
            ' Seitenkantentyp_Farbe goes into slot 37 and FB_Positionstext into slot 38, the
            ' reverse of their parameter order. Slots 28, 29 and 39 to 45 stay empty.
            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, EigeneArtikelnummer, Bezeichnung, Menge, "", "", "", "", "", "", VPE, MngE, "", "", "", Min, Max, Richtmenge, Lagerort, "W", "werzalit", "", Lieferantenartikelnummer2, Kategorie, Produktgruppe, "", "", IFB_TYP, IFB_Farbe, IFB_Ausladung, FB_FORM, FB_ANSCHRAUBSTEG, IFB_Abschluss_l, IFB_Abschluss_r, Seitenkantentyp_Farbe, FB_Positionstext, "", "", "", "", "", "", "", Artikelpositionstext)
        Else
            MsgBox(languageModule.lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet)
        End If

    End Sub

    ''' <summary>
    ''' Same slot layout as the Werzalit variant; only the fixed kind "S" and type "sprela" differ.
    ''' </summary>
    Public Sub ArtikelPositionHinzufuegenInnenfensterbankSprela(ByVal BELSAROArtikelnummer As String, ByVal Bezeichnung As String, ByVal Menge As Double, ByVal ProdArtNr As String, ByVal EAN As String, ByVal VPE As String, ByVal MngE As String, ByVal Min As String, ByVal Max As String, ByVal Richtmenge As String, ByVal Lagerort As String, ByVal EigeneArtikelnummer As String, ByVal Kategorie As String, ByVal Produktgruppe As String, ByVal Lieferantenartikelnummer2 As String, ByVal IFB_TYP As String, ByVal IFB_Farbe As String, ByVal IFB_Ausladung As String, ByVal FB_FORM As String, ByVal FB_ANSCHRAUBSTEG As String, ByVal IFB_Abschluss_l As String, ByVal IFB_Abschluss_r As String, ByVal FB_Positionstext As String, ByVal Seitenkantentyp_Farbe As String, ByVal Artikelpositionstext As String)

        If PreisLieferzeitAbfrageAktiv = False Then
            ' Seitenkantentyp_Farbe and FB_Positionstext are swapped into slots 37 and 38 here
            ' too.
            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, EigeneArtikelnummer, Bezeichnung, Menge, "", "", "", "", "", "", VPE, MngE, "", "", "", Min, Max, Richtmenge, Lagerort, "S", "sprela", "", Lieferantenartikelnummer2, Kategorie, Produktgruppe, "", "", IFB_TYP, IFB_Farbe, IFB_Ausladung, FB_FORM, FB_ANSCHRAUBSTEG, IFB_Abschluss_l, IFB_Abschluss_r, Seitenkantentyp_Farbe, FB_Positionstext, "", "", "", "", "", "", "", Artikelpositionstext)
        Else
            MsgBox(languageModule.lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet)
        End If

    End Sub

    ''' <summary>
    ''' Same slot layout as the Werzalit variant, with the fixed kind "Q" and type "greenteq".
    ''' </summary>
    Public Sub ArtikelPositionHinzufuegenInnenfensterbankGreenteQ(ByVal BELSAROArtikelnummer As String, ByVal Bezeichnung As String, ByVal Menge As Double, ByVal ProdArtNr As String, ByVal EAN As String, ByVal VPE As String, ByVal MngE As String, ByVal Min As String, ByVal Max As String, ByVal Richtmenge As String, ByVal Lagerort As String, ByVal EigeneArtikelnummer As String, ByVal Kategorie As String, ByVal Produktgruppe As String, ByVal Lieferantenartikelnummer2 As String, ByVal IFB_TYP As String, ByVal IFB_Farbe As String, ByVal IFB_Ausladung As String, ByVal FB_FORM As String, ByVal FB_ANSCHRAUBSTEG As String, ByVal IFB_Abschluss_l As String, ByVal IFB_Abschluss_r As String, ByVal FB_Positionstext As String, ByVal Seitenkantentyp_Farbe As String, ByVal Artikelpositionstext As String)

        If PreisLieferzeitAbfrageAktiv = False Then
            ' Kind letter "Q" in slot 22 and "greenteq" in slot 23. All other slots are filled
            ' exactly as for the other inner-sill variants.
            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, EigeneArtikelnummer, Bezeichnung, Menge, "", "", "", "", "", "", VPE, MngE, "", "", "", Min, Max, Richtmenge, Lagerort, "Q", "greenteq", "", Lieferantenartikelnummer2, Kategorie, Produktgruppe, "", "", IFB_TYP, IFB_Farbe, IFB_Ausladung, FB_FORM, FB_ANSCHRAUBSTEG, IFB_Abschluss_l, IFB_Abschluss_r, Seitenkantentyp_Farbe, FB_Positionstext, "", "", "", "", "", "", "", Artikelpositionstext)
        Else
            MsgBox(languageModule.lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet)
        End If

    End Sub

    ''' <summary>
    ''' Outer-sill variant with kind "F" and type "aussen_fb". It has no Seitenkantentyp_Farbe; it
    ''' takes Antidroehn instead, which goes into slot 45, just before the position text.
    ''' </summary>
    Public Sub ArtikelPositionHinzufuegenAussenfensterbank(ByVal BELSAROArtikelnummer As String, ByVal Bezeichnung As String, ByVal Menge As Double, ByVal ProdArtNr As String, ByVal EAN As String, ByVal VPE As String, ByVal MngE As String, ByVal Min As String, ByVal Max As String, ByVal Richtmenge As String, ByVal Lagerort As String, ByVal EigeneArtikelnummer As String, ByVal Kategorie As String, ByVal Produktgruppe As String, ByVal Lieferantenartikelnummer2 As String, ByVal IFB_TYP As String, ByVal IFB_Farbe As String, ByVal IFB_Ausladung As String, ByVal FB_FORM As String, ByVal FB_ANSCHRAUBSTEG As String, ByVal IFB_Abschluss_l As String, ByVal IFB_Abschluss_r As String, ByVal FB_Positionstext As String, ByVal Antidroehn As String, ByVal Artikelpositionstext As String)

        If PreisLieferzeitAbfrageAktiv = False Then
            ' Slot 37 stays empty here because this variant has no side-edge colour.
            ' FB_Positionstext still goes into slot 38, and Antidroehn fills slot 45.
            DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(BELSAROArtikelnummer, ProdArtNr, EAN, EigeneArtikelnummer, Bezeichnung, Menge, "", "", "", "", "", "", VPE, MngE, "", "", "", Min, Max, Richtmenge, Lagerort, "F", "aussen_fb", "", Lieferantenartikelnummer2, Kategorie, Produktgruppe, "", "", IFB_TYP, IFB_Farbe, IFB_Ausladung, FB_FORM, FB_ANSCHRAUBSTEG, IFB_Abschluss_l, IFB_Abschluss_r, "", FB_Positionstext, "", "", "", "", "", "", Antidroehn, Artikelpositionstext)
        Else
            MsgBox(languageModule.lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet)
        End If

    End Sub

    ''' <summary>
    ''' Double-click on the article list. Column 0 shows the article picture. Column 1 starts
    ''' ordering, with the path chosen from the kind letter in cell 15.
    ''' </summary>
    Private Sub DataGridViewArtikel_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewArtikel.CellMouseDoubleClick
        ' The empty Catch swallows every error without a message. This covers a double-click on
        ' the header row (RowIndex -1 makes Rows() throw), an empty cell whose Value is Nothing,
        ' and a CDbl on non-numeric text.
        Try
            Select Case e.ColumnIndex

                Case 0 'ArtikelbildAnzeige:
                    ' The viewer gets cell 2 first and cell 1 second; the order grid's handler
                    ' passes its cells in the matching order 6, then 2.
                    Dim frm As New ArtikelbildAnzeigen(DataGridViewArtikel.Rows(e.RowIndex).Cells(2).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(1).Value.ToString)
                    frm.Show()

                Case 1 'öffnet zuschnitt-form
                    ' Upper-casing the letter makes "z" and "Z" take the same path. An empty or
                    ' unknown letter falls through to Case Else.
                    Select Case DataGridViewArtikel.Rows(e.RowIndex).Cells(15).Value.ToString.ToUpper
                        Case "Z"
                            ' Yes opens the cutting dialog. No, or closing the box, falls through
                            ' to an ordinary stock order of the uncut article.
                            If MsgBox(languageModule.lang_messages_SieHabenEinenZuschnittartikelGewaehlt + vbNewLine + languageModule.lang_messages_MochtenSieDenArtikelZuschneidenLassen, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                ' The Artikel is built with no unit and zero quantity, which
                                ' leaves the amount to the cutting dialog.
                                Dim artikelCT As New Artikel(DataGridViewArtikel.Rows(e.RowIndex).Cells(2).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(1).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(5).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(6).Value.ToString, "", 0)
                                artikelCT.Artikelkennzeichen = "Z"
                                Dim zuschnittFormBM As New ZuschnittBestellungFuellungen(artikelCT)
                                zuschnittFormBM.ShowDialog()
                                ' Exit Select leaves only the inner Select on cell 15, so the
                                ' quantity dialog below is skipped and the handler ends.
                                Exit Select
                            End If
                            ' Cells 3 and 4 (the values later passed as VPE and MngE) go to the
                            ' quantity dialog, and "lager" selects its stock mode.
                            Dim mengenEingabe As New Mengeneingabe(DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, "lager")
                            mengenEingabe.ShowDialog()
                            ' A quantity of 0 or less means the dialog was cancelled or left
                            ' empty, and nothing is added. The 16-column check makes sure cells 11
                            ' to 14 exist before they are read.
                            If mengenEingabe.Menge > 0 AndAlso DataGridViewArtikel.Rows(e.RowIndex).Cells.Count >= 16 Then
                                ' Cells are mapped as in the Case Else call: 2 article number, 1
                                ' name, 6 ProdArtNr, 5 EAN, 3 VPE, 4 MngE, 12 to 14 Min, Max and
                                ' Richtmenge, 11 Lagerort. No kind letter is passed.
                                ArtikelPositionHinzufuegen(DataGridViewArtikel.Rows(e.RowIndex).Cells(2).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(1).Value.ToString, mengenEingabe.Menge, DataGridViewArtikel.Rows(e.RowIndex).Cells(6).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(5).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(12).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(13).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(14).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(11).Value.ToString, mengenEingabe.Positionstext)
                                ' Saved right after the add so the open order survives a restart.
                                ' This call also runs when the add was refused during a price
                                ' query.
                                OrderFunktionen.letzteOffeneBestellungSpeichern()

                            End If
                        ' Kanban articles skip the cutting question. The quantity dialog opens in
                        ' "fertigung" mode, and the row is added with the explicit kind "K" and
                        ' type "kanban".
                        Case "K"
                            Dim mengenEingabe As New Mengeneingabe(DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, "fertigung")
                            mengenEingabe.ShowDialog()
                            If mengenEingabe.Menge > 0 AndAlso DataGridViewArtikel.Rows(e.RowIndex).Cells.Count >= 16 Then
                                ArtikelPositionHinzufuegen(DataGridViewArtikel.Rows(e.RowIndex).Cells(2).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(1).Value.ToString, mengenEingabe.Menge, DataGridViewArtikel.Rows(e.RowIndex).Cells(6).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(5).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(12).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(13).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(14).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(11).Value.ToString, "K", "kanban", mengenEingabe.Positionstext)
                                OrderFunktionen.letzteOffeneBestellungSpeichern()

                            End If
                        ' Same flow as "Z", but a Yes opens the panel-cutting dialog with kind
                        ' "P". A No still adds the row through the plain
                        ' ArtikelPositionHinzufuegen call, not through the PlattenImZuschnitt
                        ' variant.
                        Case "P"
                            If MsgBox(languageModule.lang_messages_SieHabenEinenZuschnittartikelGewaehlt + vbNewLine + languageModule.lang_messages_MochtenSieDenArtikelZuschneidenLassen, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                Dim artikelCTP As New Artikel(DataGridViewArtikel.Rows(e.RowIndex).Cells(2).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(1).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(5).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(6).Value.ToString, "", 0)
                                artikelCTP.Artikelkennzeichen = "P"
                                Dim zuschnittFormBMP As New ZuschnittBestellungPlatten(artikelCTP)
                                zuschnittFormBMP.ShowDialog()
                                Exit Select
                            End If
                            Dim mengenEingabePlattenImZuschnitt As New Mengeneingabe(DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, "lager")
                            mengenEingabePlattenImZuschnitt.ShowDialog()
                            If mengenEingabePlattenImZuschnitt.Menge > 0 AndAlso DataGridViewArtikel.Rows(e.RowIndex).Cells.Count >= 16 Then
                                ' The plain call means the Struktur slot stays empty on this path.
                                ArtikelPositionHinzufuegen(DataGridViewArtikel.Rows(e.RowIndex).Cells(2).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(1).Value.ToString, mengenEingabePlattenImZuschnitt.Menge, DataGridViewArtikel.Rows(e.RowIndex).Cells(6).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(5).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(12).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(13).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(14).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(11).Value.ToString, mengenEingabePlattenImZuschnitt.Positionstext)
                                OrderFunktionen.letzteOffeneBestellungSpeichern()

                            End If
                        ' Colour articles always go to the mixing dialog, with no quantity step
                        ' here. Unlike the cutting paths, the Artikel gets the unit from cell 4
                        ' and the quantity from cell 3.
                        Case "R"
                            ' CDbl on cell 3 throws if the text is not a number, for example
                            ' "abc". The outer Catch then ends the handler quietly and no dialog
                            ' opens.
                            Dim artikelCTRal As New Artikel(DataGridViewArtikel.Rows(e.RowIndex).Cells(2).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(1).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(5).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(6).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, CDbl(DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString))
                            artikelCTRal.Artikelkennzeichen = "R"
                            Dim ralFarben As New FarbeMischenSikkens(artikelCTRal)
                            ralFarben.ShowDialog()
                        ' Same as "R", but kind "A" and the FarbeMischenZobel dialog.
                        Case "A"
                            Dim artikelCTZobel As New Artikel(DataGridViewArtikel.Rows(e.RowIndex).Cells(2).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(1).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(5).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(6).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, CDbl(DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString))
                            artikelCTZobel.Artikelkennzeichen = "A"
                            Dim zobelFarben As New FarbeMischenZobel(artikelCTZobel)
                            zobelFarben.ShowDialog()
                        ' Inner window sills ask only the second question. Yes opens
                        ' FertigungInnenfensterbank with kind "S"; No falls through to a plain
                        ' stock order.
                        Case "S"
                            If MsgBox(languageModule.lang_messages_MochtenSieDenArtikelZuschneidenLassen, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                Dim artikelCTFensterBM As New Artikel(DataGridViewArtikel.Rows(e.RowIndex).Cells(2).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(1).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(5).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(6).Value.ToString, "", 0)
                                artikelCTFensterBM.Artikelkennzeichen = "S"
                                Dim zuschnittFormFBM As New FertigungInnenfensterbank(artikelCTFensterBM)
                                zuschnittFormFBM.ShowDialog()
                                Exit Select
                            End If
                            Dim mengenEingabeS As New Mengeneingabe(DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, "lager")
                            mengenEingabeS.ShowDialog()
                            If mengenEingabeS.Menge > 0 AndAlso DataGridViewArtikel.Rows(e.RowIndex).Cells.Count >= 16 Then
                                ArtikelPositionHinzufuegen(DataGridViewArtikel.Rows(e.RowIndex).Cells(2).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(1).Value.ToString, mengenEingabeS.Menge, DataGridViewArtikel.Rows(e.RowIndex).Cells(6).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(5).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(12).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(13).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(14).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(11).Value.ToString, mengenEingabeS.Positionstext)
                                OrderFunktionen.letzteOffeneBestellungSpeichern()

                            End If

                        ' Any other letter, including an empty one, orders through
                        ' ArtikelPositionHinzufuegen2012Zwei, which fixes kind "L" and type
                        ' "lager".
                        Case Else
                            Dim mengenEingabe As New Mengeneingabe(DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, "lager")
                            mengenEingabe.ShowDialog()
                            If mengenEingabe.Menge > 0 AndAlso DataGridViewArtikel.Rows(e.RowIndex).Cells.Count >= 16 Then
                                ' Besides the numbered cells, columns are looked up by name here.
                                ' The EigeneArtikelnummer column supplies both the
                                ' EigeneArtikelnummer and the Lieferantenartikelnummer2 arguments.
                                ArtikelPositionHinzufuegen2012Zwei(DataGridViewArtikel.Rows(e.RowIndex).Cells(2).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(1).Value.ToString, mengenEingabe.Menge, DataGridViewArtikel.Rows(e.RowIndex).Cells(6).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(5).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(3).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(4).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(12).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(13).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(14).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells(11).Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells("EigeneArtikelnummerDataGridViewTextBoxColumn").Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells("Kategorie").Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells("Produktgruppe").Value.ToString, DataGridViewArtikel.Rows(e.RowIndex).Cells("EigeneArtikelnummerDataGridViewTextBoxColumn").Value.ToString, mengenEingabe.Positionstext)
                                OrderFunktionen.letzteOffeneBestellungSpeichern()

                            End If
                    End Select

            End Select
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Double-click on an order position. Columns 2 and 6 both open the picture viewer for that
    ''' row; other columns do nothing.
    ''' </summary>
    Private Sub DataGridViewBestellpositionen_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewBestellpositionen.CellDoubleClick
        ' Any error, for example from the header row (RowIndex -1) or an empty cell, is swallowed
        ' without a message.
        Try
            Select Case e.ColumnIndex

                Case 2 'ArtikelbildAnzeige:
                    Dim frm As New ArtikelbildAnzeigen(DataGridViewBestellpositionen.Rows(e.RowIndex).Cells(6).Value.ToString, DataGridViewBestellpositionen.Rows(e.RowIndex).Cells(2).Value.ToString)
                    frm.Show()
                    ' EndEdit commits any edit still open in the grid after the viewer is shown;
                    ' the viewer runs without blocking.
                    DataGridViewBestellpositionen.EndEdit()
                Case 6
                    Dim frm As New ArtikelbildAnzeigen(DataGridViewBestellpositionen.Rows(e.RowIndex).Cells(6).Value.ToString, DataGridViewBestellpositionen.Rows(e.RowIndex).Cells(2).Value.ToString)
                    frm.Show()
                    DataGridViewBestellpositionen.EndEdit()
            End Select
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Each finished cell edit in the order grid saves the open order. If saving fails, the order
    ''' is reloaded instead.
    ''' </summary>
    Private Sub DataGridViewBestellpositionen_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewBestellpositionen.CellEndEdit
        ' During a price and delivery-time query the edit is neither saved nor reloaded.
        If PreisLieferzeitAbfrageAktiv = False Then
            Try
                ' Its own Try makes sure a failed colour reset never stops the save below.
                Try
                    ' Color.Empty makes cell 1 fall back to the grid's default style, clearing any
                    ' highlight set there.
                    DataGridViewBestellpositionen.Rows(e.RowIndex).Cells(1).Style.BackColor = Color.Empty
                Catch
                End Try
                OrderFunktionen.letzteOffeneBestellungSpeichern()
            Catch
                ' If the save throws, reloading the last stored order puts the grid back to the
                ' data last saved.
                OrderFunktionen.letzteOffeneBestellungAufrufen()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the assortment list without blocking, so the main form stays usable.
    ''' </summary>
    Private Sub SortimenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortimenteToolStripMenuItem.Click
        Dim Sortimente As New SortimenteAnzeigen
        Sortimente.Show()
    End Sub

    ''' <summary>
    ''' No Handles clause is attached here; when run, it blocks until the kit-loading wait form
    ''' closes.
    ''' </summary>
    Private Sub SortimenteLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim WaitBausaetze As New WaitFormBausaetzeLaden
        WaitBausaetze.ShowDialog()
    End Sub

    ''' <summary>
    ''' Menu entry for a forced reload of cost centres and delivery addresses.
    ''' </summary>
    Private Sub KostenstellenLieferadressenLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KostenstellenLieferadressenLadenToolStripMenuItem.Click
        KostenstellenUndMengeneinheitenNeuLaden()
    End Sub

    ''' <summary>
    ''' Always reloads, unlike KostenstellenUndMengeneinheitenLaden, which loads only when no cost
    ''' centre is present.
    ''' </summary>
    Private Sub KostenstellenUndMengeneinheitenNeuLaden()
        Dim WaitKostenstellen As New WaitFormKostenstellenLaden
        ' ShowDialog blocks until the wait form closes, so the list below is read only after
        ' loading has finished.
        WaitKostenstellen.ShowDialog()

        Dim Kostenstellenliste As List(Of Lieferadresse)
        Kostenstellenliste = common.KostenstellenAuflisten()
        ' An empty list leaves the stored default delivery address unchanged and shows no message.
        If Kostenstellenliste.Count > 0 Then
            ' The first cost centre becomes the default delivery address, which replaces any
            ' earlier choice after each reload.
            common.StandardLieferadresseSpeichern(Kostenstellenliste(0))
            MsgBox(languageModule.lang_messages_ErsteLieferadresseGewaehlt)
        End If
        ' Runs in every case, so the address selection also matches the stored default when
        ' nothing was loaded.
        LieferadressenStandardWaehlen()
    End Sub

    ''' <summary>
    ''' Loads only when common.KostenstellenAuflisten returns an empty list. In that case the list
    ''' is read twice: once for the check and once after loading.
    ''' </summary>
    Private Sub KostenstellenUndMengeneinheitenLaden()
        If common.KostenstellenAuflisten.Count < 1 Then
            Dim WaitKostenstellen As New WaitFormKostenstellenLaden
            WaitKostenstellen.ShowDialog()
            Dim Kostenstellenliste As List(Of Lieferadresse)
            Kostenstellenliste = common.KostenstellenAuflisten()
            ' After a successful load the first entry becomes the default. If loading still yields
            ' nothing, no default is saved.
            If Kostenstellenliste.Count > 0 Then
                common.StandardLieferadresseSpeichern(Kostenstellenliste(0))
                MsgBox(languageModule.lang_messages_ErsteLieferadresseGewaehlt)
            End If
        End If
        ' Called whether or not a load took place, so the default address is always selected
        ' afterwards.
        LieferadressenStandardWaehlen()
    End Sub

    ''' <summary>
    ''' No Handles clause is attached here; when run, the scan form opens modally and blocks the
    ''' main form until it closes.
    ''' </summary>
    Private Sub QuickscanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ArtikelScanForm As New ArtikelScan
        ArtikelScanForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' No Handles clause is attached here. When attached as a KeyPress handler, setting e.Handled
    ''' to True drops every typed character, so the combo box accepts choices only from its list.
    ''' </summary>
    Private Sub ComboBoxOrderAktionsauswahl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True

    End Sub


End Class
