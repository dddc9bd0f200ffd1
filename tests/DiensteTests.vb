Imports BelriLin

''' <summary>The jobs that reach the web services, run against the stand-in (stubs/).</summary>
<Collection("Dienste")>
Public Class DiensteTests

    ''' <summary>
    ''' Only its Zustand folder is used, to find the order files that the service has received.
    ''' </summary>
    Private ReadOnly _dienste As StandInDienste

    ''' <summary>
    ''' xUnit passes the fixture of the "Dienste" collection here, so every test in this class runs
    ''' against the same services.
    ''' </summary>
    Public Sub New(ByVal dienste As StandInDienste)
        _dienste = dienste
    End Sub

    ''' <summary>
    ''' The method fills the account form, clicks Add and returns the message texts shown during
    ''' that click; the tests take an empty list as an accepted login.
    ''' </summary>
    Private Shared Function ZugangHinzufuegen(ByVal benutzer As String, ByVal passwort As String) As List(Of String)
        Using zugaenge As New BELSAROZugangsdaten
            zugaenge.Show()
            zugaenge.TextBoxBenutzername.Text = benutzer
            zugaenge.TextBoxPasswort.Text = passwort
            zugaenge.TextBoxName.Text = "Werkstatt"
            Return Meldungen(Sub() zugaenge.ButtonHinzufuegen.PerformClick())
        End Using
    End Function

    ''' <summary>
    ''' The login service answers ERROR for a wrong name or password, and then nothing may be
    ''' stored. With the right password, the stored account takes the customer number from the
    ''' answer's customer attribute, here 100234, and takes its name from TextBoxName.
    ''' </summary>
    <Fact>
    Public Sub AccountIsStoredOnlyWhenTheLoginIsAccepted()
        NeuerStammordner()
        Dim abgelehnt = ZugangHinzufuegen("mueller", "falsch")
        Assert.Equal({languageModule.lang_messages_BitteZugangsdatenPruefen}, abgelehnt)
        Assert.Empty(common.belsaro24ZugangsdatenLadenAlsListe())

        Assert.Empty(ZugangHinzufuegen("mueller", "holz2024"))
        Dim zugang = common.belsaro24ZugangsdatenLadenAlsListe().Single()
        Assert.Equal("100234", zugang.CustomerId)
        Assert.Equal("Werkstatt", zugang.Name)
    End Sub

    <Fact>
    Public Sub ArticleSearchedOnlineIsAddedToTheArticleTable()
        NeuerStammordner()
        Anmelden()
        ' The table is cleared first, so Single below passes only when the online search adds
        ' exactly one article.
        Hauptfenster.DsLorvinixDB1.Artikel.Clear()
        Using suche As New ArtikelScan
            suche.Show()
            suche.TextBoxArtikelnummer.Text = "4012345000035"
            Dim taste As New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.Enter)
            ' The Enter handler is private, so it is found through reflection and called with the
            ' text box as sender, as a real key-up would call it.
            GetType(ArtikelScan).GetMethod("TextBoxArtikelnummer_KeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(suche, New Object() {suche.TextBoxArtikelnummer, taste})
            Assert.Equal(1, suche.ListBoxArtikelauswahl.Items.Count)
        End Using
        Dim zeile = Hauptfenster.DsLorvinixDB1.Artikel.Single()
        Assert.Equal("1000200001", zeile.BELSARO_Artikelnummer)
        Assert.Equal("Montageschaum 750 ml", zeile.BezeichnungKurz)
        Assert.Equal(12.0, zeile.Verpackungseinheit)
    End Sub

    ''' <summary>
    ''' Two baskets are sent one after the other, each with one position and a different Kommission,
    ''' and order tracking must then list both orders.
    ''' </summary>
    <Fact>
    Public Sub SentBasketsAreListedAndShownByOrderTracking()
        NeuerStammordner()
        Anmelden()
        For Each kommission In {"Baustelle Nord", "Baustelle Süd"}
            ' Clearing before each round keeps the first basket's position out of the second
            ' order.
            Hauptfenster.DsLorvinixDB1.Auftragspositionen.Clear()
            Hauptfenster.ArtikelPositionHinzufuegen("1000100001", "Spanplattenschraube 4x40 verzinkt", 4, "SPX-440", "4012345000011", "500", "ST", "", "", "", "", "L", "lager", "", "", "", "", "")
            Hauptfenster.TextBoxKommission.Text = kommission
            Hauptfenster.RadioButtonTour.Checked = True
            Dim texte = Meldungen(Sub() Hauptfenster.ToolStripButton1.PerformClick())
            Assert.Equal({languageModule.lang_messages_AuftragErfolgreichUebermittelt}, texte)
            ' A successful send must leave the basket empty.
            Assert.Equal(0, Hauptfenster.DsLorvinixDB1.Auftragspositionen.Count)
        Next

        Using verfolgung As New Auftragsverfolgung
            verfolgung.Show()
            verfolgung.AuftraegeAbrufen("letzten100")
            Dim auftraege = verfolgung.ListViewOverview.Items.Cast(Of System.Windows.Forms.ListViewItem)().ToList()
            Assert.Equal(2, auftraege.Count)
            Assert.Contains("Baustelle Nord", auftraege.SelectMany(Function(a) a.SubItems.Cast(Of System.Windows.Forms.ListViewItem.ListViewSubItem)()).Select(Function(s) s.Text))
            ' One order's positions after the other's, then all open ones: the grid is refilled each time.
            For Each auftrag In auftraege
                ' Selecting a row loads that order's positions into DataGridViewPositionen. Both
                ' orders hold the same article, so the first cell reads 1000100001 for either
                ' order.
                auftrag.Selected = True
                Assert.Equal("1000100001", verfolgung.DataGridViewPositionen.Rows(0).Cells(0).Value)
                auftrag.Selected = False
            Next
            verfolgung.AuftragspositionenAbrufen("offenePositionen")
            Assert.Equal("1000100001", verfolgung.DataGridViewPositionen.Rows(0).Cells(0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub PicturesTheServerLacksAreReadAsPlaceholders()
        ' The catalogue row and the promotion form take the bytes; an unreadable placeholder left them empty, and the catalogue could not be painted.
        NeuerStammordner()
        Anmelden()
        ' Neither the thumbnail call nor the picture URL has a picture on the server. Each result
        ' must still open as a Bitmap with the width of 52 that the test expects.
        For Each bytes In {ArtikelFunktionen.VorschaubildAlsByteArry("9999999999"), ArtikelFunktionen.ArtikelbildAlsByteArry(BelriLin.My.MySettings.Default.Belsaro24RootUrl & "/vbhpictures/PIC9999999999.jpg")}
            Using bild As New System.Drawing.Bitmap(New MemoryStream(bytes))
                Assert.Equal(52, bild.Width)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub SentInventoryLeavesTheSavedBasketEmpty()
        NeuerStammordner()
        Anmelden()
        Hauptfenster.DsLorvinixDB1.Auftragspositionen.Clear()
        Hauptfenster.ArtikelPositionHinzufuegen("1000100001", "Spanplattenschraube 4x40 verzinkt", 40, "SPX-440", "4012345000011", "500", "ST", "", "", "", "", "L", "lager", "", "", "", "", "")
        ' The basket is saved first. The reload at the end would bring the position back unless
        ' sending the inventory also empties the saved copy.
        OrderFunktionen.letzteOffeneBestellungSpeichern()
        Dim texte = Meldungen(Sub() Hauptfenster.SammelkorbAlsInventurÜbermittelnToolStripMenuItem.PerformClick())
        Assert.Equal({"Inventurdaten wurden erfolgreich übermittelt."}, texte)
        ' What the next start loads: the transmitted counts must not come back to be sent twice.
        OrderFunktionen.letzteOffeneBestellungAufrufen()
        Assert.Equal(0, Hauptfenster.DsLorvinixDB1.Auftragspositionen.Count)
    End Sub

    ''' <summary>
    ''' The positions differ only in article number, quantity, order type and position text; every
    ''' other field describes the same screw.
    ''' </summary>
    Private Shared Sub Position(ByVal nummer As String, ByVal menge As Double, ByVal art As String, Optional ByVal text As String = "")
        Hauptfenster.ArtikelPositionHinzufuegen(nummer, "Spanplattenschraube 4x40 verzinkt", menge, "SPX-440", "4012345000011", "500", "ST", "", "", "", "", "L", art, "", "", "", "", text)
    End Sub

    ''' <summary>
    ''' Sends the basket as a Tour order with a fixed Kommission and returns the texts of the
    ''' messages shown.
    ''' </summary>
    Private Shared Function Senden() As List(Of String)
        Hauptfenster.TextBoxKommission.Text = "Baustelle Nord"
        Hauptfenster.RadioButtonTour.Checked = True
        Return Meldungen(Sub() Hauptfenster.ToolStripButton1.PerformClick())
    End Function

    <Fact>
    Public Sub SeparatorsTypedIntoAPositionTextDoNotSplitThePosition()
        NeuerStammordner()
        Anmelden()
        Hauptfenster.DsLorvinixDB1.Auftragspositionen.Clear()
        ' The text contains a semicolon and a pipe. The expected stored value "Tor 3  Halle B"
        ' shows that each one becomes a space, which is why two spaces follow the "3".
        Position("1000100001", 4, "lager", "Tor 3; Halle|B")
        Assert.Equal({languageModule.lang_messages_AuftragErfolgreichUebermittelt}, Senden())
        ' The files are ordered by their nummer attribute as strings, and the last one is taken as
        ' the order just sent.
        Dim auftrag = Directory.GetFiles(Path.Combine(_dienste.Zustand, "auftraege"), "*.xml").Select(Function(f) XElement.Load(f)).OrderBy(Function(a) CStr(a.@nummer)).Last()
        ' Single requires the order to hold exactly one position with exactly one
        ' KUNDEN_POSITIONSTEXT merkmal.
        Dim text = auftrag.Elements("position").Single().Elements("merkmal").Single(Function(m) CStr(m.@name) = "KUNDEN_POSITIONSTEXT")
        Assert.Equal("Tor 3  Halle B", CStr(text.@wert))
    End Sub

    <Fact>
    Public Sub OnlyTheRejectedOrderOfABasketStaysToBeSentAgain()
        ' The stand-in rejects an order none of whose positions it can read: here the one of the empty article number.
        For Each abgelehnt In {"kanban", "lager"}
            ' Each round starts in a new master folder, so the history checked below holds only
            ' the files of that round.
            Dim stamm = NeuerStammordner()
            Anmelden()
            Hauptfenster.DsLorvinixDB1.Auftragspositionen.Clear()
            ' In each round, only the position of the order type named by abgelehnt gets an empty
            ' article number; the other position stays readable.
            Position(If(abgelehnt = "lager", "", "1000100001"), 4, "lager")
            Position(If(abgelehnt = "kanban", "", "1000100001"), 1, "kanban")
            Assert.StartsWith(languageModule.lang_messages_FolgendeArtikelKonntenNicht, Senden().Single())
            ' The basket keeps only the position of the rejected order, recognised by its
            ' Artikelauftragsart.
            Assert.Equal(abgelehnt, Hauptfenster.DsLorvinixDB1.Auftragspositionen.Single().Artikelauftragsart)
            ' The history holds the accepted order alone, with its own position.
            Dim s = BelriLin.My.MySettings.Default
            ' The history path is built from the master folder, the customer number and two folder
            ' settings; Single demands exactly one order file there.
            Dim historie = New DirectoryInfo(stamm & "\100234" & s.OrdnerBestellungenStamm & s.OrdnerBestellungenHistory).GetFiles("*.xml").Single()
            ' A quantityPositions of 1 shows that the accepted order carries only its own
            ' position.
            Assert.Equal("1", CStr(XElement.Load(historie.FullName).Element("headerInformation").Element("quantityPositions")))
        Next
    End Sub

    <Fact>
    Public Sub OrderAndInventoryStayToBeSentAgainWhenTheServiceCannotBeReached()
        NeuerStammordner()
        Anmelden()
        Hauptfenster.DsLorvinixDB1.Auftragspositionen.Clear()
        Position("1000100001", 4, "lager")
        ' The endpoint setting is saved so that Finally can restore it. Port 1 on the loopback
        ' address refuses the connection, so both the order and the inventory fail.
        Dim url = CStr(BelriLin.My.MySettings.Default("BelriLin_ws_lorvinix_OrderV1_belsaroTransOrder"))
        Try
            BelriLin.My.MySettings.Default("BelriLin_ws_lorvinix_OrderV1_belsaroTransOrder") = "http://127.0.0.1:1/none"
            Assert.StartsWith(languageModule.lang_messages_FolgendeArtikelKonntenNicht, Senden().Single())
            Assert.Equal({"Inventurdaten konnte nicht übertragen werden."}, Meldungen(Sub() Hauptfenster.SammelkorbAlsInventurÜbermittelnToolStripMenuItem.PerformClick()))
        Finally
            BelriLin.My.MySettings.Default("BelriLin_ws_lorvinix_OrderV1_belsaroTransOrder") = url
        End Try
        ' After both failures, the one position must still be in the basket.
        Assert.Equal(1, Hauptfenster.DsLorvinixDB1.Auftragspositionen.Count)
    End Sub

    <Fact>
    Public Sub InventoryWithAnUnreadablePositionSendsNothing()
        NeuerStammordner()
        Anmelden()
        Hauptfenster.DsLorvinixDB1.Auftragspositionen.Clear()
        Position("1000100001", 40, "lager")
        ' A Nothing article number makes the basket unreadable for the inventory, and the check
        ' must then reject the whole basket.
        Position(Nothing, 5, "lager")
        Dim texte = Meldungen(Sub() Hauptfenster.SammelkorbAlsInventurÜbermittelnToolStripMenuItem.PerformClick())
        Assert.Equal({languageModule.lang_messages_SammelkorbPruefen}, texte)
        ' Neither position is removed, including the readable one.
        Assert.Equal(2, Hauptfenster.DsLorvinixDB1.Auftragspositionen.Count)
    End Sub

    <Fact>
    Public Sub NextPageIsOffAfterAFilteredOrderQuery()
        NeuerStammordner()
        Anmelden()
        Using verfolgung As New Auftragsverfolgung
            verfolgung.Show()
            ' The unfiltered query turns on the next-page button, so its turning off after the
            ' Kommission query is a real change.
            verfolgung.Button1.PerformClick()
            Assert.True(verfolgung.ButtonVor.Enabled)
            verfolgung.TextBoxKommission.Text = "Baustelle Nord"
            verfolgung.ButtonKommission.PerformClick()
            Assert.False(verfolgung.ButtonVor.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DeliveryAddressesStayWhenTheServiceCannotBeReached()
        Dim stamm = NeuerStammordner()
        Anmelden()
        ' The first call is made while the service can be reached and writes DeliveryAddress.xml;
        ' finding "result" in it confirms that an answer was saved.
        common.KostenstellenLaden()
        Dim datei = Directory.GetFiles(stamm, "DeliveryAddress.xml", SearchOption.AllDirectories).Single()
        Dim vorher = File.ReadAllText(datei)
        Assert.Contains("result", vorher)
        Dim url = CStr(BelriLin.My.MySettings.Default("BelriLin_ws_belsaro24_order_OrderService"))
        Try
            BelriLin.My.MySettings.Default("BelriLin_ws_belsaro24_order_OrderService") = "http://127.0.0.1:1/none"
            ' Against the unreachable address, this call must leave the saved file as it was.
            common.KostenstellenLaden()
        Finally
            BelriLin.My.MySettings.Default("BelriLin_ws_belsaro24_order_OrderService") = url
        End Try
        ' Collection and finalizers run before the file is read again, then its text must match
        ' the text from before the failed call.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Assert.Equal(vorher, File.ReadAllText(datei))
    End Sub

End Class
