Imports BelriLin

''' <summary>The account chooser and the two wait dialogs that load from the web services.</summary>
<Collection("Dienste")>
Public Class FormenTests

    ''' <summary>
    ''' The constructor takes the collection fixture so that the shared services exist for these
    ''' tests; the parameter is not kept.
    ''' </summary>
    Public Sub New(ByVal dienste As StandInDienste)
    End Sub

    <Fact>
    Public Sub AccountChooserCountsAndReturnsTheStoredAccounts()
        NeuerStammordner()
        ' A new master folder holds no stored accounts, so the count is 0.
        Assert.Equal(0, New ZugangWaehlen().getAnzahlDerZugaenge())
        common.belsaro24ZugangsdatenlisteSpeichern(New List(Of belsaro24zugang) From {
            New belsaro24zugang("mueller", "holz2024", "100234", "Tischlerei Müller", "01"),
            New belsaro24zugang("schmidt", "fenster99", "100345", "Fensterbau Schmidt", "02")})
        Using waehlen As New ZugangWaehlen
            Assert.Equal(2, waehlen.getAnzahlDerZugaenge())
            waehlen.Show()
            ' Choosing the second item and clicking Weiter must put all five values of that
            ' account into the public fields.
            waehlen.ListViewZugaenge.Items(1).Selected = True
            waehlen.Button_Weiter.PerformClick()
            Assert.Equal("schmidt", waehlen._username)
            Assert.Equal("fenster99", waehlen._userpass)
            Assert.Equal("100345", waehlen._Kundennummer)
            Assert.Equal("Fensterbau Schmidt", waehlen._Name)
            Assert.Equal("02", waehlen._companycode)
        End Using
    End Sub

    <Fact>
    Public Sub DeliveryAddressWaitFormLeavesTheAddressesAndUnits()
        NeuerStammordner()
        Anmelden()
        Using warten As New WaitFormKostenstellenLaden
            warten.ShowDialog()
        End Using
        ' The wait form must leave two delivery addresses behind and load units, so "ST" resolves
        ' to a long name that differs from the code.
        Assert.Equal(2, common.KostenstellenAuflisten().Count)
        Assert.NotEqual("ST", common.MengeneinheitAuslesenLangbezeichnung("ST"))
    End Sub

    <Fact>
    Public Sub AssortmentWaitFormLeavesTheAssortmentsOfTheCustomer()
        NeuerStammordner()
        Anmelden()
        Using warten As New WaitFormBausaetzeLaden
            warten.ShowDialog()
        End Using
        Using sortimente As New SortimenteAnzeigen
            sortimente.Show()
            ' The dialog must load three assortments for the logged-in customer.
            Assert.Equal(3, sortimente.ListBoxSortimentWaehlen.Items.Count)
        End Using
    End Sub

End Class
