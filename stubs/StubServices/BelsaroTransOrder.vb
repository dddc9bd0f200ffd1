' Stand-in (kein Teil des Programms) für ws_lorvinix_OrderV1.belsaroTransOrder: Zugangsprüfung
' setZugangPruefen, Bestellannahme openTransOrderVersion_2013_06_14 (Lager- und Fertigungsauftrag)
' und BestellungImVersion1ModusUebermitteln_2013_06_13 (Scanner, V106-Sätze), Inventur
' inventurUebermitteln_2013_06_11 und die Cloud-Bestellvorschläge (belsaro24OfflineWarenkorb,
' List/Load...). Aufträge gehen in das Auftragsbuch, Inventuren, Vorschläge und geprüfte Zugänge
' in den Zustandsordner.
Imports System.Globalization
Imports System.Text
Imports System.Web.Services.Description

<WebService(Namespace:="http://order-transfer.example/public/order/")>
Public Class BelsaroTransOrder
    Inherits WebService

    Private Const Ns As String = "http://order-transfer.example/public/order/"

    ''' <summary>
    ''' Merkt sich, dass der Zugang eines bekannten Kunden eingerichtet wurde (zugaenge.xml).
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "setZugangPruefen", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Sub setZugangPruefen(ByVal Kundennummer As String)
        Dim kunde As XElement = KundeZurNummer(Kundennummer)
        If kunde Is Nothing Then Return
        SyncLock Sperre
            Dim datei As String = Path.Combine(Zustandsordner, "zugaenge.xml")
            Dim liste As XElement = If(File.Exists(datei), XElement.Load(datei), New XElement("zugaenge"))
            liste.Add(New XElement("zugang",
                                   New XAttribute("kunde", CStr(kunde.@nummer)),
                                   New XAttribute("geprueft", Date.Now.ToString("s", CultureInfo.InvariantCulture))))
            liste.Save(datei)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Nimmt einen Auftrag an. Artikel: Positionen "Artikel;Menge;Text;SCHLUESSEL;Wert;...|".
    ''' Artikelnummern 99995... sind Fertigungspositionen. Antwort "true", wenn der Kunde bekannt
    ''' ist und mindestens eine Position lesbar war, sonst "false".
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "openTransOrderVersion_2013_06_14", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function openTransOrderVersion_2013_06_14(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrHausnummer As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String) As String
        Dim kunde As XElement = KundeZurNummer(Kundennummer)
        If kunde Is Nothing Then Return "false"

        Dim auftrag As XElement = AuftragsKopf(kunde, Auftragsart, SoftwarenameUndVersion, Kommission, Kostenstelle, Lieferart, Wunschliefertermin)
        auftrag.Add(New XAttribute("teillieferung", If(TeillieferungErlauben, "true", "false")),
                    New XAttribute("bemerkung", String.Join(" ", {AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen}).Trim))
        If (LiefAdrName1 & LiefAdrStrasse & LiefAdrOrt).Trim <> "" Then
            auftrag.Add(New XElement("lieferadresse",
                                     New XAttribute("name", LiefAdrName1), New XAttribute("name2", LiefAdrName2), New XAttribute("name3", LiefAdrName3),
                                     New XAttribute("street", LiefAdrStrasse), New XAttribute("number", LiefAdrHausnummer),
                                     New XAttribute("zip", LiefAdrPLZ), New XAttribute("location", LiefAdrOrt), New XAttribute("country", LiefAdrLand),
                                     New XAttribute("kontakt", LiefAdrKontaktName), New XAttribute("telefon", LiefAdrKontaktTel)))
        Else
            LieferadresseDesKunden(auftrag, kunde, Kostenstelle)
        End If

        Dim reserviert As New Dictionary(Of String, Double)
        Dim nr As Integer = 0
        For Each satz As String In Split(If(Artikel, ""), "|")
            Dim felder() As String = Split(satz, ";")
            If felder.Length < 2 OrElse felder(0).Trim = "" OrElse Zahl(felder(1)) <= 0 Then Continue For
            nr += 1
            Dim artikelnummer As String = felder(0).Trim
            Dim position As XElement = PositionBilden(nr, artikelnummer, Zahl(felder(1)), If(felder.Length > 2, felder(2), ""),
                                                      artikelnummer.StartsWith("99995"), Lieferart, Wunschliefertermin, reserviert)
            For i As Integer = 3 To felder.Length - 2 Step 2
                position.Add(New XElement("merkmal", New XAttribute("name", felder(i)), New XAttribute("wert", felder(i + 1))))
            Next
            auftrag.Add(position)
        Next
        If nr = 0 Then Return "false"
        Speichern(auftrag)
        Return "true"
    End Function

    ''' <summary>
    ''' Nimmt die Zählung einer Inventur an: Sätze "V106;Länderkürzel+Kundennummer(8);IV;
    ''' Kommission(12);Artikel(25);Menge(12)", je Zeile einer. Gespeichert unter inventuren/.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "inventurUebermitteln_2013_06_11", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function inventurUebermitteln_2013_06_11(ByVal key As String, ByVal inventurstring As String, ByVal SoftwarenameUndVersion As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String) As String
        Dim kunde As XElement = KundeZurNummer(Kundennummer)
        If kunde Is Nothing Then Return "false"
        Dim inventur As New XElement("inventur",
                                     New XAttribute("kunde", CStr(kunde.@nummer)),
                                     New XAttribute("kommission", If(Kommission, "")),
                                     New XAttribute("software", If(SoftwarenameUndVersion, "")),
                                     New XAttribute("zeit", Date.Now.ToString("s", CultureInfo.InvariantCulture)))
        For Each satz As String() In V106Saetze(inventurstring, kunde)
            Dim artikel As XElement = ArtikelZurNummer(satz(4))
            inventur.Add(New XElement("position",
                                      New XAttribute("artikel", satz(4)),
                                      New XAttribute("menge", ZahlText(Zahl(satz(5)))),
                                      New XAttribute("bezeichnung", If(artikel Is Nothing, "unbekannt", CStr(artikel.@bezeichnung)))))
        Next
        If Not inventur.Elements("position").Any Then Return "false"
        SyncLock Sperre
            inventur.Save(Path.Combine(Zustand("inventuren"), CStr(kunde.@nummer) & "_" & Date.Now.ToString("yyyyMMddHHmmssfff", CultureInfo.InvariantCulture) & ".xml"))
        End SyncLock
        Return "true"
    End Function

    ''' <summary>
    ''' Bestellung aus dem Scanner im Version1-Modus: Sätze "V106;Länderkürzel+Kundennummer(8);
    ''' Kostenstelle(2);Kommission(12);Artikel(25);Menge(12)". Wird als ein Auftrag (Tour) mit der
    ''' Kommission und Kostenstelle des ersten Satzes ins Auftragsbuch gestellt.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "BestellungImVersion1ModusUebermitteln_2013_06_13", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function BestellungImVersion1ModusUebermitteln_2013_06_13(ByVal key As String, ByVal inventurstring As String, ByVal SoftwarenameUndVersion As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String) As String
        Dim kunde As XElement = KundeZurNummer(Kundennummer)
        If kunde Is Nothing Then Return "false"
        Dim saetze As List(Of String()) = V106Saetze(inventurstring, kunde)
        If saetze.Count = 0 Then Return "false"

        Dim kostenstelle As String = saetze(0)(2).TrimStart("0"c)
        Dim auftrag As XElement = AuftragsKopf(kunde, Kommission, SoftwarenameUndVersion, saetze(0)(3).TrimStart("0"c), kostenstelle, "tour", "")
        auftrag.Add(New XAttribute("teillieferung", "true"), New XAttribute("bemerkung", ""))
        LieferadresseDesKunden(auftrag, kunde, kostenstelle)
        Dim reserviert As New Dictionary(Of String, Double)
        Dim nr As Integer = 0
        For Each satz As String() In saetze
            nr += 1
            auftrag.Add(PositionBilden(nr, satz(4), Zahl(satz(5)), "", False, "tour", "", reserviert))
        Next
        Speichern(auftrag)
        Return "true"
    End Function

    ''' <summary>
    ''' Speichert den Sammelkorb als Cloud-Bestellvorschlag (.BELSARO-Datei) des Kunden.
    ''' Artikel: "Artikel;Menge;Bezeichnung|".
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "belsaro24OfflineWarenkorb", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function belsaro24OfflineWarenkorb(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal Auftragsbemerkung As String) As String
        Return VorschlagSpeichern("warenkorb", Kundennummer, Kommission, Kostenstelle, Artikel, Auftragsbemerkung)
    End Function

    ''' <summary>
    ''' Namen der gespeicherten Bestellvorschläge des Kunden, je mit ";" abgeschlossen.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "ListBelsaro24OfflineWarenkoerbe", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ListBelsaro24OfflineWarenkoerbe(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String) As String
        Return VorschlaegeAuflisten("warenkorb", Kundennummer)
    End Function

    ''' <summary>
    ''' Inhalt eines Bestellvorschlags, Base64 (UTF-8); unbekannt ergibt "".
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "LoadBelsaro24OfflineWarenkorb", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function LoadBelsaro24OfflineWarenkorb(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String, ByVal Dateiname As String) As String
        Return VorschlagLaden("warenkorb", Kundennummer, Dateiname)
    End Function

    <WebMethod>
    <SoapDocumentMethod(Ns & "ListBelsaro24OfflineScanWarenkoerbe", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ListBelsaro24OfflineScanWarenkoerbe(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String) As String
        Return VorschlaegeAuflisten("scan", Kundennummer)
    End Function

    <WebMethod>
    <SoapDocumentMethod(Ns & "LoadBelsaro24OfflineScanWarenkorb", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function LoadBelsaro24OfflineScanWarenkorb(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String, ByVal Dateiname As String) As String
        Return VorschlagLaden("scan", Kundennummer, Dateiname)
    End Function

#Region "Hilfen"
    Private Function AuftragsKopf(ByVal kunde As XElement, ByVal art As String, ByVal software As String, ByVal kommission As String, ByVal kostenstelle As String, ByVal lieferart As String, ByVal wunschtermin As String) As XElement
        Return New XElement("auftrag",
                            New XAttribute("kunde", CStr(kunde.@nummer)),
                            New XAttribute("kundenname", CStr(kunde.@name)),
                            New XAttribute("art", If(art, "")),
                            New XAttribute("software", If(software, "")),
                            New XAttribute("kommission", If(kommission, "")),
                            New XAttribute("kostenstelle", If(kostenstelle, "")),
                            New XAttribute("lieferart", If(lieferart, "")),
                            New XAttribute("wunschtermin", If(wunschtermin, "")))
    End Function

    ''' <summary>
    ''' Ohne freie Adresse wird an die Lieferadresse mit der Nummer der Kostenstelle geliefert,
    ''' sonst an die erste des Kunden.
    ''' </summary>
    Private Sub LieferadresseDesKunden(ByVal auftrag As XElement, ByVal kunde As XElement, ByVal kostenstelle As String)
        Dim adresse As XElement = kunde.Elements("lieferadresse").FirstOrDefault(Function(a) CStr(a.@id) = If(kostenstelle, "").Trim)
        If adresse Is Nothing Then adresse = kunde.Elements("lieferadresse").FirstOrDefault
        If adresse IsNot Nothing Then auftrag.Add(New XElement("lieferadresse", adresse.Attributes))
    End Sub

    ''' <summary>
    ''' Zerlegt V106-Sätze (eine Zeile je Satz) in ihre sechs Felder, Artikel ohne Füllzeichen. Nur
    ''' Sätze des Kunden zählen.
    ''' </summary>
    Private Function V106Saetze(ByVal text As String, ByVal kunde As XElement) As List(Of String())
        Dim liste As New List(Of String())
        For Each zeile As String In Split(If(text, "").Replace(vbCr, ""), vbLf)
            Dim felder() As String = Split(zeile, ";")
            If felder.Length < 6 OrElse felder(0) <> "V106" Then Continue For
            ' Feld 1: zwei Zeichen Länderkürzel, dann die Kundennummer mit Nullen auf 8 Stellen.
            If felder(1).Length < 3 Then Continue For
            Dim satzkunde As XElement = KundeZurNummer(felder(1).Substring(2))
            If satzkunde Is Nothing OrElse CStr(satzkunde.@nummer) <> CStr(kunde.@nummer) Then Continue For
            felder(4) = felder(4).Trim
            If felder(4) = "" OrElse Zahl(felder(5)) <= 0 Then Continue For
            liste.Add(felder)
        Next
        Return liste
    End Function

    Private Function VorschlagSpeichern(ByVal art As String, ByVal kundennummer As String, ByVal kommission As String, ByVal kostenstelle As String, ByVal artikel As String, ByVal bemerkung As String) As String
        Dim kunde As XElement = KundeZurNummer(kundennummer)
        If kunde Is Nothing Then Return "false"
        Dim vorschlag As New XElement("root",
                                      New XElement("Header",
                                                   New XAttribute("Kommission", If(kommission, "")),
                                                   New XAttribute("Name1", CStr(kunde.@name)),
                                                   New XAttribute("Kostenstelle", If(kostenstelle, "")),
                                                   New XAttribute("Bemerkung", If(bemerkung, "")),
                                                   New XAttribute("Datum", Date.Now.ToString("dd.MM.yyyy HH:mm", CultureInfo.InvariantCulture))))
        For Each satz As String In Split(If(artikel, ""), "|")
            Dim felder() As String = Split(satz, ";")
            If felder.Length < 2 OrElse felder(0).Trim = "" OrElse Zahl(felder(1)) <= 0 Then Continue For
            vorschlag.Add(New XElement("Position",
                                       New XAttribute("Artikel", felder(0).Trim),
                                       New XAttribute("Menge", ZahlText(Zahl(felder(1)))),
                                       New XAttribute("Bezeichnung", If(felder.Length > 2, felder(2), ""))))
        Next
        If Not vorschlag.Elements("Position").Any Then Return "false"
        SyncLock Sperre
            Dim name As String = Dateiname(If(kommission, "").Trim) & "_" & Date.Now.ToString("yyyyMMddHHmmss", CultureInfo.InvariantCulture) & ".BELSARO"
            vorschlag.Save(Path.Combine(Zustand("vorschlaege", CStr(kunde.@nummer), art), name))
        End SyncLock
        Return "true"
    End Function

    Private Function VorschlaegeAuflisten(ByVal art As String, ByVal kundennummer As String) As String
        Dim kunde As XElement = KundeZurNummer(kundennummer)
        If kunde Is Nothing Then Return ""
        Dim ergebnis As New StringBuilder
        SyncLock Sperre
            For Each datei As String In Directory.GetFiles(Zustand("vorschlaege", CStr(kunde.@nummer), art)).OrderBy(Function(d) d)
                ergebnis.Append(Path.GetFileName(datei)).Append(";")
            Next
        End SyncLock
        Return ergebnis.ToString
    End Function

    Private Function VorschlagLaden(ByVal art As String, ByVal kundennummer As String, ByVal name As String) As String
        Dim kunde As XElement = KundeZurNummer(kundennummer)
        If kunde Is Nothing Then Return ""
        SyncLock Sperre
            Dim datei As String = Path.Combine(Zustand("vorschlaege", CStr(kunde.@nummer), art), Dateiname(name))
            If Not File.Exists(datei) Then Return ""
            Return Convert.ToBase64String(Encoding.UTF8.GetBytes(XElement.Load(datei).ToString))
        End SyncLock
    End Function
#End Region

End Class
