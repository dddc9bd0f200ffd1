Imports BelriLin

''' <summary>The jobs that reach the web services, run against the stand-in (stubs/).</summary>
<Collection("Dienste")>
Public Class DiensteTests

    Private ReadOnly _dienste As StandInDienste

    Public Sub New(ByVal dienste As StandInDienste)
        _dienste = dienste
    End Sub

    Private Shared Function ZugangHinzufuegen(ByVal benutzer As String, ByVal passwort As String) As List(Of String)
        Using zugaenge As New BELSAROZugangsdaten
            zugaenge.Show()
            zugaenge.TextBoxBenutzername.Text = benutzer
            zugaenge.TextBoxPasswort.Text = passwort
            zugaenge.TextBoxName.Text = "Werkstatt"
            Return Meldungen(Sub() zugaenge.ButtonHinzufuegen.PerformClick())
        End Using
    End Function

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
        Hauptfenster.DsLorvinixDB1.Artikel.Clear()
        Using suche As New ArtikelScan
            suche.Show()
            suche.TextBoxArtikelnummer.Text = "4012345000035"
            Dim taste As New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.Enter)
            GetType(ArtikelScan).GetMethod("TextBoxArtikelnummer_KeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(suche, New Object() {suche.TextBoxArtikelnummer, taste})
            Assert.Equal(1, suche.ListBoxArtikelauswahl.Items.Count)
        End Using
        Dim zeile = Hauptfenster.DsLorvinixDB1.Artikel.Single()
        Assert.Equal("1000200001", zeile.BELSARO_Artikelnummer)
        Assert.Equal("Montageschaum 750 ml", zeile.BezeichnungKurz)
        Assert.Equal(12.0, zeile.Verpackungseinheit)
    End Sub

    <Fact>
    Public Sub SentBasketIsListedByOrderTracking()
        NeuerStammordner()
        Anmelden()
        Hauptfenster.DsLorvinixDB1.Auftragspositionen.Clear()
        Hauptfenster.ArtikelPositionHinzufuegen("1000100001", "Spanplattenschraube 4x40 verzinkt", 4, "SPX-440", "4012345000011", "500", "ST", "", "", "", "", "L", "lager", "", "", "", "", "")
        Hauptfenster.TextBoxKommission.Text = "Baustelle Nord"
        Hauptfenster.RadioButtonTour.Checked = True
        Dim texte = Meldungen(Sub() Hauptfenster.ToolStripButton1.PerformClick())
        Assert.Equal({languageModule.lang_messages_AuftragErfolgreichUebermittelt}, texte)
        Assert.Equal(0, Hauptfenster.DsLorvinixDB1.Auftragspositionen.Count)

        Using verfolgung As New Auftragsverfolgung
            verfolgung.Show()
            verfolgung.AuftraegeAbrufen("letzten100")
            Dim auftrag = verfolgung.ListViewOverview.Items.Cast(Of System.Windows.Forms.ListViewItem)().Single()
            Assert.Contains("Baustelle Nord", auftrag.SubItems.Cast(Of System.Windows.Forms.ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
        End Using
    End Sub

End Class
