Imports BelriLin

''' <summary>The typed DataSet dsLorvinixDB: the basket as Startform fills it, the catalogue as db.xml keeps it.</summary>
Public Class DataSetTests

    ''' <summary>
    ''' Every argument passed to ArtikelPositionHinzufuegen is a different string, so if two
    ''' parameters were mapped to each other's columns, one of the assertions below would fail.
    ''' </summary>
    <Fact>
    Public Sub PositionAddedByStartformLandsInItsColumns()
        Using form As New Startform
            form.ArtikelPositionHinzufuegen("100200", "Schraube", 3, "P-7", "4001234567890", "100", "ST", "1", "9", "5", "A-01", "L", "lager", "120", "40", "Zusatz", "Info", "Text")
            ' Row 0 is the position just added only when a new Startform begins with an empty
            ' Auftragspositionen table.
            Dim row = form.DsLorvinixDB1.Auftragspositionen(0)
            Assert.Equal("100200", row.BELSAROArtikelnummer)
            Assert.Equal("P-7", row.ProduzentenArtikelnummer)
            Assert.Equal("4001234567890", row.EAN)
            Assert.Equal("Schraube", row.Bezeichnungkurz)
            ' Bestellmenge is compared as a Double, so the quantity 3 passed above must be read
            ' back as 3.0.
            Assert.Equal(3.0, row.Bestellmenge)
            Assert.Equal("Info", row.BELSAROInformation)
            Assert.Equal("100", row.VPE)
            Assert.Equal("ST", row.MngEn)
            Assert.Equal("Zusatz", row.Artikelzusatzbemerkung)
            Assert.Equal("120", row.Breite)
            Assert.Equal("40", row.Hoehe)
            Assert.Equal("A-01", row.Lagerort)
            Assert.Equal("L", row.Artikelkennzeichen)
            Assert.Equal("lager", row.Artikelauftragsart)
            Assert.Equal("Text", row.ArtikelPositionstext)
        End Using
    End Sub

    <Fact>
    Public Sub PositionOf2012ZweiKeepsItsPositionText()
        Using form As New Startform
            ' This overload takes its own set of fields, including the own, supplier, category and
            ' product group numbers, and here the position text comes last.
            form.ArtikelPositionHinzufuegen2012Zwei("100200", "Schraube", 2, "P-7", "400", "10", "ST", "", "", "", "A-01", "E-1", "Kat", "Gruppe", "Lief-9", "Positionstext")
            Dim row = form.DsLorvinixDB1.Auftragspositionen(0)
            Assert.Equal("E-1", row.EigeneArtikelnummer)
            Assert.Equal("Lief-9", row.LieferantenArtikelnummer)
            Assert.Equal("Kat", row.Kategorie)
            Assert.Equal("Gruppe", row.Produktgruppe)
            Assert.Equal("Positionstext", row.ArtikelPositionstext)
        End Using
    End Sub

    ''' <summary>
    ''' Round trip through a file: the Artikel table is written with WriteXml, and Startform reads
    ''' it back through HauptDBFileInfo and ArtikeldatenbankLaden.
    ''' </summary>
    <Fact>
    Public Sub CatalogueWrittenToDbXmlLoadsBackIntoStartform()
        Dim db As New dsLorvinixDB
        ' The first row carries a three-byte picture and the second carries Nothing, so reloading
        ' is checked both for a stored byte array and for a null picture.
        db.Artikel.AddArtikelRow("E-1", "100200", "P-7", 100, "ST", "Schraube", "Schraube lang", "", New Byte() {1, 2, 3}, "4001234567890", "L", "A-01", "1", "9", "5", "Lief-9", "Kat", "Gruppe", "3")
        db.Artikel.AddArtikelRow("E-2", "100300", "P-8", 1, "M", "Leiste", "Leiste lang", "", Nothing, "4001234567891", "", "", "", "", "", "", "", "", "")
        ' The GUID gives every run its own file, and the Finally block deletes it even when an
        ' assertion fails.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & "-db.xml")
        db.Artikel.WriteXml(file)
        Try
            Using form As New Startform
                form.HauptDBFileInfo = New FileInfo(file)
                form.ArtikeldatenbankLaden()
                Dim rows = form.DsLorvinixDB1.Artikel
                Assert.Equal(2, rows.Count)
                ' This column is read by its name with a space in it, so the check covers the
                ' column name that db.xml stores.
                Assert.Equal("100200", rows(0).Item("BELSARO Artikelnummer"))
                Assert.Equal(100.0, rows(0).Verpackungseinheit)
                Assert.Equal(New Byte() {1, 2, 3}, rows(0).Artikelbild)
                Assert.Equal("Schraube lang", rows(0).Bezeichnung_lang)
                Assert.Equal("Gruppe", rows(0).Produktgruppe)
                Assert.Equal("Leiste", rows(1).BezeichnungKurz)
                Assert.True(rows(1).IsArtikelbildNull())
            End Using
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

End Class
