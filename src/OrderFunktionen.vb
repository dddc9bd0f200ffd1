Imports System.IO

''' <summary>
''' Speichert und lädt die Aufträge des aktuellen Kunden als XML-Dateien unter
''' OrdnerStamm\Kundennummer + OrdnerBestellungenStamm: den offenen Sammelkorb
''' (OrdnerOffeneBestellungen), die übermittelten Aufträge (OrdnerBestellungenHistory) und die
''' Bestellvorschläge (OrdnerBestellungenVorlage).
''' </summary>
''' <remarks>
''' Aufträge und Bestellvorschläge haben denselben Aufbau: root/headerInformation mit den Kopfdaten
''' und root/articles/article mit einer Position je Artikel. BestellungenVerwalten und
''' BestellungenAnzeigen lesen die Aufträge, BestellvorschlagAuswaehlen listet die Vorschläge.
''' </remarks>
Module OrderFunktionen

    ''' <summary>
    ''' Dateiname des offenen Sammelkorbs im Ordner OrdnerOffeneBestellungen
    ''' </summary>
    Private Const DateinameOffeneBestellung As String = "letzteOffeneBestellung.xml"

    ''' <summary>
    ''' Gibt den Pfad des Bestellordners zurück und legt ihn an, falls er fehlt. Die Einstellungen
    ''' bringen ihren führenden Backslash selbst mit, z.B. "\orders" und "\booked".
    ''' </summary>
    Private Function Bestellordner(ByVal Unterordner As String) As String
        Dim Ordnerpfad As String = My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBestellungenStamm & Unterordner
        Directory.CreateDirectory(Ordnerpfad)
        Return Ordnerpfad
    End Function

    ''' <summary>
    ''' Neuer Dateiname aus Datum und Uhrzeit. Werden mehrere Aufträge in derselben Millisekunde
    ''' gespeichert, bekommt jeder weitere einen Zähler angehängt.
    ''' </summary>
    Private Function NeuerDateipfad(ByVal Ordnerpfad As String) As String
        Dim Dateiname As String = Now.ToString("yyyyMMddHHmmssfff")
        Dim Dateipfad As String = Ordnerpfad & "\" & Dateiname & ".xml"
        Dim Zaehler As Integer = 1
        While File.Exists(Dateipfad)
            Dateipfad = Ordnerpfad & "\" & Dateiname & "_" & Zaehler & ".xml"
            Zaehler += 1
        End While
        Return Dateipfad
    End Function

#Region "Offener Sammelkorb"

    ''' <summary>
    ''' Schreibt den Sammelkorb (Startform.DsLorvinixDB1.Auftragspositionen) in den Ordner der
    ''' offenen Bestellungen, damit er einen Neustart übersteht.
    ''' </summary>
    ''' <remarks>
    ''' Ein Fehler beim Schreiben wird an den Aufrufer weitergegeben; einige Aufrufer laden dann
    ''' die zuletzt gespeicherte Bestellung wieder.
    ''' </remarks>
    Public Sub letzteOffeneBestellungSpeichern()
        Dim Dateipfad As String = Bestellordner(My.Settings.OrdnerOffeneBestellungen) & "\" & DateinameOffeneBestellung
        Startform.DsLorvinixDB1.Auftragspositionen.WriteXml(Dateipfad)
    End Sub

    ''' <summary>
    ''' Lädt den zuletzt gespeicherten Sammelkorb. Fehlt die Datei, bleibt der Sammelkorb wie er ist.
    ''' </summary>
    Public Sub letzteOffeneBestellungAufrufen()
        Try
            Dim Dateipfad As String = Bestellordner(My.Settings.OrdnerOffeneBestellungen) & "\" & DateinameOffeneBestellung
            If File.Exists(Dateipfad) Then
                Startform.DsLorvinixDB1.Auftragspositionen.Clear()
                Startform.DsLorvinixDB1.Auftragspositionen.ReadXml(Dateipfad)
            End If
        Catch

        End Try
    End Sub

#End Region

#Region "Übermittelte Aufträge"

    ''' <summary>
    ''' Legt einen übermittelten Auftrag im History-Ordner ab. Die Reihenfolge der Parameter folgt
    ''' den Kopfdaten: Kommission, location, adress, partialShipmentAllowed, info1, Positionen,
    ''' orderNumber, creationDate, orderStatus, lastChange.
    ''' </summary>
    ''' <param name="Erstellungsdatum">Leer: jetzt</param>
    ''' <param name="LetzteAenderung">Leer: wie das Erstellungsdatum</param>
    ''' <remarks>
    ''' Der Auftrag ist zu diesem Zeitpunkt schon übermittelt, daher bricht ein Fehler beim
    ''' Schreiben der Ablage den Bestellvorgang nicht ab.
    ''' </remarks>
    Public Sub BestelltenAuftragSpeichern(ByVal Kommission As String, ByVal Location As String, ByVal Adresse As String, ByVal Teillieferung As Boolean, ByVal Info As String, ByVal Positionen As List(Of Artikel), ByVal Auftragsnummer As String, ByVal Erstellungsdatum As String, ByVal Auftragsstatus As String, ByVal LetzteAenderung As String)
        Try
            If Erstellungsdatum = String.Empty Then
                Erstellungsdatum = Now.ToString
            End If
            If LetzteAenderung = String.Empty Then
                LetzteAenderung = Erstellungsdatum
            End If

            Dim Kopfdaten As New XElement("headerInformation", _
                                          New XElement("Kommission", Kommission), _
                                          New XElement("creationDate", Erstellungsdatum), _
                                          New XElement("lastChange", LetzteAenderung), _
                                          New XElement("location", Location), _
                                          New XElement("adress", Adresse), _
                                          New XElement("partialShipmentAllowed", Teillieferung), _
                                          New XElement("info1", Info), _
                                          New XElement("quantityPositions", Positionen.Count), _
                                          New XElement("orderNumber", Auftragsnummer), _
                                          New XElement("orderStatus", Auftragsstatus))

            Dim Auftrag As New XElement("root", Kopfdaten, ArtikelpositionenErstellen(Positionen))
            Auftrag.Save(NeuerDateipfad(Bestellordner(My.Settings.OrdnerBestellungenHistory)))
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Eine Position je Artikel. Mengen und Preise stehen als Text in der aktuellen Kultur, so wie
    ''' die Leser sie mit IsNumeric und CDbl wieder einlesen.
    ''' </summary>
    Private Function ArtikelpositionenErstellen(ByVal Positionen As List(Of Artikel)) As XElement
        Dim Artikelliste As New XElement("articles")
        For Each Position As Artikel In Positionen
            Artikelliste.Add(New XElement("article", _
                                          New XElement("description", Position.Bezeichnung), _
                                          New XElement("belsaroItemNumber", Position.BELSAROArtikelnummer), _
                                          New XElement("orderQuantity", CStr(Position.Menge)), _
                                          New XElement("quantitySupplied", Position.AuftragArtikelGelieferteMenge), _
                                          New XElement("finished", Position.AuftragArtikelVollstaendigGeliefert), _
                                          New XElement("gtin", Position.EAN), _
                                          New XElement("distributorArticle", Position.Lieferantenartikelnummer), _
                                          New XElement("articleOrderInfo", Position.ArtikelpositionBestellinfo), _
                                          New XElement("quantityUnit", Position.Mengeneinheit), _
                                          New XElement("packingUnit", CStr(Position.VPE)), _
                                          New XElement("price", CStr(Position.Preis)), _
                                          New XElement("priceDimension", Position.Preisdimension), _
                                          New XElement("priceSum", Position.PreisSumme), _
                                          New XElement("min", Position.Min), _
                                          New XElement("max", Position.Max), _
                                          New XElement("guideQuantity", Position.Richtmenge), _
                                          New XElement("storageLocation", Position.Lagerort), _
                                          New XElement("articleFlag", Position.Artikelkennzeichen), _
                                          New XElement("articleOrderType", Position.Artikelauftragsart), _
                                          New XElement("distributorArticle2", Position.Lieferantenartikelnummer2), _
                                          New XElement("category", Position.Kategorie), _
                                          New XElement("productGroup", Position.Produktgruppe)))
        Next
        Return Artikelliste
    End Function

#End Region

#Region "Bestellvorschläge"

    ''' <summary>
    ''' Speichert den Sammelkorb mit der Kommission der Startform als Bestellvorschlag.
    ''' </summary>
    Public Function AuftragAlsBestellvorschlagSpeichern(ByVal Name As String) As Boolean
        Dim Positionen As New List(Of Artikel)
        For Each Zeile As DataRow In Startform.DsLorvinixDB1.Auftragspositionen.Rows
            If Zeile.RowState <> DataRowState.Deleted Then
                Dim Position As New Artikel(Zeile("BELSAROArtikelnummer").ToString, Zeile("Bezeichnungkurz").ToString, Zeile("EAN").ToString, Zeile("ProduzentenArtikelnummer").ToString, Zeile("MngEn").ToString, Zahl(Zeile("VPE").ToString), Zahl(Zeile("Bestellmenge").ToString))
                Position.Preis = Zahl(Zeile("Preis").ToString)
                Position.Preisdimension = Zeile("Preisdimension").ToString
                Position.PreisSumme = CStr(Zahl(Zeile("PreisSumme").ToString))
                Position.Min = Zeile("Min").ToString
                Position.Max = Zeile("Max").ToString
                Position.Richtmenge = Zeile("Richtmenge").ToString
                Position.Lagerort = Zeile("Lagerort").ToString
                Position.Artikelkennzeichen = Zeile("Artikelkennzeichen").ToString
                Position.Artikelauftragsart = Zeile("Artikelauftragsart").ToString
                Position.Lieferantenartikelnummer2 = Zeile("LieferantenArtikelnummer").ToString
                Position.Kategorie = Zeile("Kategorie").ToString
                Position.Produktgruppe = Zeile("Produktgruppe").ToString
                Positionen.Add(Position)
            End If
        Next
        Return BestellvorschlagDateiSchreiben(Name, Startform.TextBoxKommission.Text, Positionen)
    End Function

    ''' <summary>
    ''' Speichert die übergebenen Artikel (z.B. vom Scanner) als Bestellvorschlag. Als Kommission
    ''' gilt die Scan-Kommission der ersten Position.
    ''' </summary>
    Public Function AuftragAlsBestellvorschlagSpeichern(ByVal Name As String, ByVal Positionen As List(Of Artikel)) As Boolean
        Dim Kommission As String = String.Empty
        If Positionen.Count > 0 AndAlso Positionen(0).ScanKommission IsNot Nothing Then
            Kommission = Positionen(0).ScanKommission
        End If
        Return BestellvorschlagDateiSchreiben(Name, Kommission, Positionen)
    End Function

    ''' <summary>
    ''' Schreibt den Vorschlag in den Vorlagen-Ordner. BestellvorschlagAuswaehlen listet ihn mit
    ''' name, creationDate und quantityPositions aus root/headerInformation.
    ''' </summary>
    Private Function BestellvorschlagDateiSchreiben(ByVal Name As String, ByVal Kommission As String, ByVal Positionen As List(Of Artikel)) As Boolean
        Dim result As Boolean = False
        Try
            Dim Kopfdaten As New XElement("headerInformation", _
                                          New XElement("name", Name), _
                                          New XElement("creationDate", Now.ToString), _
                                          New XElement("quantityPositions", Positionen.Count), _
                                          New XElement("Kommission", Kommission))

            Dim Bestellvorschlag As New XElement("root", Kopfdaten, ArtikelpositionenErstellen(Positionen))
            Bestellvorschlag.Save(NeuerDateipfad(Bestellordner(My.Settings.OrdnerBestellungenVorlage)))
            result = True
        Catch
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Liest die Positionen eines Bestellvorschlags. Eigene Vorschläge (.xml) haben root/articles,
    ''' heruntergeladene BELSARO24-Warenkörbe (.BELSARO) root/Position mit den Attributen Artikel
    ''' und Menge; deren Artikeldaten kommen aus der lokalen Artikeldatenbank.
    ''' </summary>
    ''' <remarks>Bei einem Lesefehler enthält die Liste die bis dahin gelesenen Positionen.</remarks>
    Public Function BestellvorschlagLaden(ByVal Dateipfad As String) As List(Of Artikel)
        Dim Positionen As New List(Of Artikel)
        Try
            Dim Dokument As XDocument = XDocument.Load(Dateipfad)
            If Path.GetExtension(Dateipfad).ToUpper = ".BELSARO" Then
                For Each Element As XElement In Dokument.Elements("root").Elements("Position")
                    Dim Menge As String = Attributwert(Element, "Menge")
                    'Menge auf EINS setzen falls eine ungültige Angabe gemacht wurde
                    If Not IsNumeric(Menge) Then
                        Menge = "1"
                    End If
                    Positionen.Add(ArtikelAusDatenbank(Replace(Attributwert(Element, "Artikel"), " ", ""), Val(Replace(Menge, ",", "."))))
                Next
            Else
                For Each Element As XElement In Dokument.Elements("root").Elements("articles").Elements("article")
                    Dim Position As New Artikel(Elementwert(Element, "belsaroItemNumber"), Elementwert(Element, "description"), Elementwert(Element, "gtin"), Elementwert(Element, "distributorArticle"), Elementwert(Element, "quantityUnit"), Zahl(Elementwert(Element, "packingUnit")), Zahl(Elementwert(Element, "orderQuantity")))
                    Position.Preis = Zahl(Elementwert(Element, "price"))
                    Position.Preisdimension = Elementwert(Element, "priceDimension")
                    Position.PreisSumme = CStr(Zahl(Elementwert(Element, "priceSum")))
                    Position.Min = Elementwert(Element, "min")
                    Position.Max = Elementwert(Element, "max")
                    Position.Richtmenge = Elementwert(Element, "guideQuantity")
                    Position.Lagerort = Elementwert(Element, "storageLocation")
                    Position.Artikelkennzeichen = Elementwert(Element, "articleFlag")
                    Position.Artikelauftragsart = Elementwert(Element, "articleOrderType")
                    Position.Lieferantenartikelnummer2 = Elementwert(Element, "distributorArticle2")
                    Position.Kategorie = Elementwert(Element, "category")
                    Position.Produktgruppe = Elementwert(Element, "productGroup")
                    Position.ArtikelpositionBestellinfo = Elementwert(Element, "articleOrderInfo")
                    Positionen.Add(Position)
                Next
            End If
        Catch

        End Try
        Return Positionen
    End Function

    ''' <summary>
    ''' Kommission eines Bestellvorschlags: root/headerInformation/Kommission, bei .BELSARO das
    ''' Attribut Kommission von root/Header.
    ''' </summary>
    Public Function BestellvorschlagKommissionLaden(ByVal Dateipfad As String) As String
        Dim Kommission As String = String.Empty
        Dim Dokument As XDocument = XDocument.Load(Dateipfad)
        If Path.GetExtension(Dateipfad).ToUpper = ".BELSARO" Then
            For Each Element As XElement In Dokument.Elements("root").Elements("Header")
                Kommission = Attributwert(Element, "Kommission")
            Next
        Else
            For Each Element As XElement In Dokument.Elements("root").Elements("headerInformation")
                Kommission = Elementwert(Element, "Kommission")
            Next
        End If
        Return Kommission
    End Function

    ''' <summary>
    ''' Artikel mit Menge; Bezeichnung, EAN, Produzentennummer, Mengeneinheit und VPE kommen aus
    ''' der Artikeldatenbank der Startform. Unbekannte Nummern bleiben ohne diese Angaben.
    ''' </summary>
    Private Function ArtikelAusDatenbank(ByVal Artikelnummer As String, ByVal Menge As Double) As Artikel
        For Each Zeile As DataRow In Startform.DsLorvinixDB1.Artikel.Rows
            If Zeile.RowState <> DataRowState.Deleted AndAlso Replace(Zeile("BELSARO Artikelnummer").ToString, " ", "") = Artikelnummer Then
                Return New Artikel(Artikelnummer, Zeile("BezeichnungKurz").ToString, Zeile("EAN").ToString, Zeile("Produzenten Artikelnummer").ToString, Zeile("Mengeneinheit").ToString, Zahl(Zeile("Verpackungseinheit").ToString), Menge)
            End If
        Next
        Return New Artikel(Artikelnummer, "", "", "", "", 0, Menge)
    End Function

#End Region

    Private Function Elementwert(ByVal Element As XElement, ByVal Name As String) As String
        If Element.Element(Name) Is Nothing Then
            Return String.Empty
        End If
        Return Element.Element(Name).Value
    End Function

    Private Function Attributwert(ByVal Element As XElement, ByVal Name As String) As String
        If Element.Attribute(Name) Is Nothing Then
            Return String.Empty
        End If
        Return Element.Attribute(Name).Value
    End Function

    ''' <summary>
    ''' Text als Zahl in der aktuellen Kultur; was nicht numerisch ist, gilt als 0.
    ''' </summary>
    Private Function Zahl(ByVal Text As String) As Double
        If IsNumeric(Text) Then
            Return CDbl(Text)
        End If
        Return 0
    End Function

End Module
