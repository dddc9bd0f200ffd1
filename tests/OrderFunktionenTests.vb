Imports System.Windows.Forms
Imports BelriLin

''' <summary>Module OrderFunktionen: the open basket, sent orders and order proposals on disk.</summary>
Public Class OrderFunktionenTests

    ''' <summary>
    ''' Replaces the main window's basket with exactly two positions: article 1000100001 with
    ''' quantity 3 and pack size "500", and 1000200001 with quantity 2 and pack size "12", the
    ''' values the later tests read back.
    ''' </summary>
    Private Sub ZweiPositionenInDenSammelkorb()
        Hauptfenster.DsLorvinixDB1.Auftragspositionen.Clear()
        Hauptfenster.ArtikelPositionHinzufuegen("1000100001", "Schraube 4x40", 3, "SPX-440", "4012345000011", "500", "ST", "", "", "", "A-01", "L", "lager", "", "", "", "", "")
        Hauptfenster.ArtikelPositionHinzufuegen("1000200001", "Montageschaum", 2, "PU-750", "4012345000035", "12", "ST", "", "", "", "", "L", "lager", "", "", "", "", "")
    End Sub

    <Fact>
    Public Sub OpenBasketSurvivesWriteAndRead()
        NeuerStammordner()
        ZweiPositionenInDenSammelkorb()
        ' Saves the basket, then clears it in memory, so the reload can only get its positions
        ' from the file on disk.
        OrderFunktionen.letzteOffeneBestellungSpeichern()
        Hauptfenster.DsLorvinixDB1.Auftragspositionen.Clear()
        OrderFunktionen.letzteOffeneBestellungAufrufen()
        Dim korb = Hauptfenster.DsLorvinixDB1.Auftragspositionen
        Assert.Equal(2, korb.Count)
        Assert.Equal("1000100001", korb(0).BELSAROArtikelnummer)
        ' The integer quantity 3 passed in comes back as the number 3.0 in Bestellmenge.
        Assert.Equal(3.0, korb(0).Bestellmenge)
        Assert.Equal("Montageschaum", korb(1).Bezeichnungkurz)
    End Sub

    <Fact>
    Public Sub SentOrdersAreListedAndShownByTheHistoryScreen()
        NeuerStammordner()
        ' Two sent orders with one article each, told apart by their order numbers 4500000001 and
        ' 4500000002; the last Artikel argument, 7 and 2, is the quantity the grid shows later.
        OrderFunktionen.BestelltenAuftragSpeichern("Baustelle Nord", "Tour", "Hauptstr. 1", True, "Bemerkung", New List(Of Artikel) From {New Artikel("1000100001", "Schraube 4x40", "4012345000011", "SPX-440", "ST", 500, 7)}, "4500000001", "", "Bestellt", "")
        OrderFunktionen.BestelltenAuftragSpeichern("Baustelle Süd", "Tour", "Hauptstr. 1", True, "", New List(Of Artikel) From {New Artikel("1000200001", "Montageschaum", "4012345000035", "PU-750", "ST", 12, 2)}, "4500000002", "", "Bestellt", "")
        Using verwalten As New BestellungenVerwalten
            verwalten.Show()
            Assert.Equal(2, verwalten.ListViewBestellAuswahl.Items.Count)
            ' One order's positions after the other's: the grid is rebuilt on each selection.
            For Each eintrag As ListViewItem In verwalten.ListViewBestellAuswahl.Items
                Dim auftrag = CType(eintrag.Tag, AuftragAuflistung)
                ' quantityPositions is text, and "1" because each order holds a single article.
                Assert.Equal("1", auftrag.quantityPositions)
                ' Selecting an entry fills the grid with that order's positions, and row 0 holds
                ' quantity, short name and article number in that column order.
                eintrag.Selected = True
                Dim zeile = verwalten.DataGridViewPositionen.Rows(0)
                If auftrag.Auftragsnummer = "4500000001" Then
                    Assert.Equal("Baustelle Nord", auftrag.kommission)
                    Assert.Equal({"7", "Schraube 4x40", "1000100001"}, {CStr(zeile.Cells(0).Value), CStr(zeile.Cells(1).Value), CStr(zeile.Cells(2).Value)})
                Else
                    Assert.Equal({"2", "Montageschaum", "1000200001"}, {CStr(zeile.Cells(0).Value), CStr(zeile.Cells(1).Value), CStr(zeile.Cells(2).Value)})
                End If
                ' Deselecting lets the next entry's selection rebuild the grid for its own order.
                eintrag.Selected = False
            Next
            verwalten.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ProposalLoadsBackWithPositionsAndCommission()
        Dim ordner = NeuerStammordner()
        ZweiPositionenInDenSammelkorb()
        ' The commission in the main window's text box is what the saved proposal carries.
        Hauptfenster.TextBoxKommission.Text = "Baustelle Süd"
        Assert.True(OrderFunktionen.AuftragAlsBestellvorschlagSpeichern("Standard"))
        ' Single fails if the save wrote no XML file, or more than one, anywhere under the fresh
        ' folder.
        Dim datei = Directory.GetFiles(ordner, "*.xml", SearchOption.AllDirectories).Single()
        Assert.Equal("Baustelle Süd", OrderFunktionen.BestellvorschlagKommissionLaden(datei))
        Dim positionen = OrderFunktionen.BestellvorschlagLaden(datei)
        Assert.Equal({"1000100001", "1000200001"}, positionen.Select(Function(a) a.BELSAROArtikelnummer))
        ' Menge holds the basket quantities 3 and 2 in the basket's order.
        Assert.Equal({3.0, 2.0}, positionen.Select(Function(a) a.Menge))
        Assert.Equal("Schraube 4x40", positionen(0).Bezeichnung)
        ' VPE of the second position is the pack size "12" given when the basket was filled, read
        ' back as a number.
        Assert.Equal(12.0, positionen(1).VPE)
    End Sub

End Class
