' Stand-in (kein Teil des Programms) für ws_belsaro_lorvinix_OrderTracking.OrderTrackingService:
' Auftragsverfolgung mit orderOverview (Auftragsliste) und ordertrackingDetails (Positionen).
' Antwortet aus den Aufträgen, die der angemeldete Kunde an belsaroTransOrder gesendet hat; der
' Lieferstand ergibt sich aus den bestätigten Lieferterminen und dem heutigen Tag.
Imports System.Globalization
Imports System.Web.Services.Description

<WebService(Namespace:="http://orders.example//iPhone/services/ordertracking")>
<SoapDocumentService(RoutingStyle:=SoapServiceRoutingStyle.RequestElement)>
Public Class OrderTrackingService
    Inherits WebService

    ''' <summary>
    ''' Anfrage: root/HEAD mit webuser, webuserPassword und entweder type (openItems,
    ''' nextDelivery) oder recordCount, timestampLastRecord und wahlweise dateFrom/dateTo
    ''' (JJJJ-MM-TT), headerText (Kommission) oder articleId. Antwort: root mit HEAD
    ''' (timestampLastRecord des letzten gelieferten Auftrags, für die nächste Seite) und einer row
    ''' je Auftrag, neueste zuerst.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function orderOverview(ByVal requestString As String) As <System.Xml.Serialization.XmlElement("orderOverviewReturn")> String
        Dim anfrage As XElement = AnfrageLesen(requestString)
        Dim kunde As XElement = KundeAusKopf(anfrage)
        Dim antwort As New XElement("root")
        If kunde Is Nothing Then Return antwort.ToString(SaveOptions.DisableFormatting)

        Dim auftraege As IEnumerable(Of XElement) = AuftraegeDesKunden(kunde)
        Select Case KopfAttribut(anfrage, "type")
            Case "openItems"
                auftraege = auftraege.Where(Function(a) AuftragsStatus(a) <> "geliefert")
            Case "nextDelivery"
                Dim tag As String = NaechsteAuslieferung(auftraege)
                auftraege = auftraege.Where(Function(a) a.Elements("position").Any(Function(p) tag <> "" AndAlso NaechsterLiefertag(p) = tag))
            Case Else
                Dim von As String = KopfAttribut(anfrage, "dateFrom").Replace("-", "")
                Dim bis As String = KopfAttribut(anfrage, "dateTo").Replace("-", "")
                Dim kommission As String = KopfAttribut(anfrage, "headerText").Trim
                Dim artikel As String = KopfAttribut(anfrage, "articleId").Replace(" ", "")
                Dim letzter As String = KopfAttribut(anfrage, "timestampLastRecord")
                If von <> "" Then auftraege = auftraege.Where(Function(a) CStr(a.@datum) >= von)
                If bis <> "" Then auftraege = auftraege.Where(Function(a) CStr(a.@datum) <= bis)
                If kommission <> "" Then auftraege = auftraege.Where(Function(a) CStr(a.@kommission).IndexOf(kommission, StringComparison.OrdinalIgnoreCase) >= 0)
                If artikel <> "" Then auftraege = auftraege.Where(Function(a) a.Elements("position").Any(Function(p) CStr(p.@artikel) = artikel))
                If letzter <> "" Then auftraege = auftraege.Where(Function(a) CStr(a.@zeitstempel) < letzter)
                Dim anzahl As Integer = CInt(Zahl(KopfAttribut(anfrage, "recordCount")))
                If anzahl > 0 Then auftraege = auftraege.Take(anzahl)
        End Select

        Dim liste As List(Of XElement) = auftraege.ToList
        antwort.Add(New XElement("HEAD", New XAttribute("timestampLastRecord", If(liste.Count > 0, CStr(liste.Last.@zeitstempel), ""))))
        For Each auftrag As XElement In liste
            antwort.Add(New XElement("row",
                                     New XAttribute("orderNumber", CStr(auftrag.@nummer)),
                                     New XAttribute("orderDate", CStr(auftrag.@datum)),
                                     New XAttribute("orderType", Versandart(CStr(auftrag.@lieferart))),
                                     New XAttribute("customerOrderNumber", CStr(auftrag.@kommission)),
                                     New XAttribute("orderCharacteristics", Merkmale(auftrag)),
                                     New XAttribute("orderState", AuftragsStatus(auftrag))))
        Next
        Return antwort.ToString(SaveOptions.DisableFormatting)
    End Function

    ''' <summary>
    ''' Anfrage: root/HEAD mit webuser, webuserPassword und orderNumber oder type (openItems: alle
    ''' offenen Positionen, nextDelivery: die Positionen der nächsten Auslieferung). Antwort: root mit
    ''' einer row je Position.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ordertrackingDetails(ByVal requestString As String) As <System.Xml.Serialization.XmlElement("ordertrackingDetailsReturn")> String
        Dim anfrage As XElement = AnfrageLesen(requestString)
        Dim kunde As XElement = KundeAusKopf(anfrage)
        Dim antwort As New XElement("root")
        If kunde Is Nothing Then Return antwort.ToString(SaveOptions.DisableFormatting)

        Dim auftraege As List(Of XElement) = AuftraegeDesKunden(kunde)
        Dim typ As String = KopfAttribut(anfrage, "type")
        Dim tag As String = NaechsteAuslieferung(auftraege)
        Dim einheiten As List(Of XElement) = Laden("mengeneinheiten.xml").Root.Elements("einheit").ToList
        For Each auftrag As XElement In auftraege
            If typ = "" AndAlso CStr(auftrag.@nummer) <> KopfAttribut(anfrage, "orderNumber").Trim Then Continue For
            For Each position As XElement In auftrag.Elements("position")
                If typ = "openItems" AndAlso OffeneMenge(position) <= 0 Then Continue For
                If typ = "nextDelivery" AndAlso (tag = "" OrElse NaechsterLiefertag(position) <> tag) Then Continue For
                antwort.Add(PositionsZeile(auftrag, position, einheiten))
            Next
        Next
        Return antwort.ToString(SaveOptions.DisableFormatting)
    End Function

#Region "Hilfen"
    Private Function PositionsZeile(ByVal auftrag As XElement, ByVal position As XElement, ByVal einheiten As List(Of XElement)) As XElement
        Dim status As String = PositionsStatus(position)
        Dim geliefert As Boolean = status = "geliefert" OrElse status = "teilgeliefert"
        Dim termin As String = NaechsterLiefertag(position)
        If termin = "" Then termin = If(CStr(position.@resttermin) <> "", CStr(position.@resttermin), CStr(position.@termin))
        Dim einheit As XElement = einheiten.FirstOrDefault(Function(e) CStr(e.@schluessel) = CStr(position.@einheit))
        Dim artikel As XElement = ArtikelZurNummer(CStr(position.@artikel))
        Dim positionstext As XElement = position.Elements("merkmal").FirstOrDefault(Function(m) CStr(m.@name) = "KUNDEN_POSITIONSTEXT")
        Return New XElement("row",
                            New XAttribute("articleId", CStr(position.@artikel)),
                            New XAttribute("articleDescription", CStr(position.@text)),
                            New XAttribute("state", status),
                            New XAttribute("date", Date.ParseExact(termin, "yyyyMMdd", CultureInfo.InvariantCulture).ToString("dd.MM.yyyy", CultureInfo.InvariantCulture)),
                            New XAttribute("requestQuantity", CStr(position.@menge)),
                            New XAttribute("confirmedQuantity", CStr(position.@bestaetigt)),
                            New XAttribute("quantityUnitTxt", If(einheit Is Nothing, CStr(position.@einheit), CStr(einheit.@lang))),
                            New XAttribute("stock", If(artikel Is Nothing, "", ZahlText(Verfuegbar(artikel)))),
                            New XAttribute("deliveryNumber", If(geliefert, "LS" & CStr(auftrag.@nummer), "")),
                            New XAttribute("invoiceNumber", If(AuftragsStatus(auftrag) = "geliefert", "RE" & CStr(auftrag.@nummer), "")),
                            New XAttribute("posTextBegin", If(positionstext Is Nothing, "", CStr(positionstext.@wert))),
                            New XAttribute("posTextEnd", "Auftrag " & CStr(auftrag.@nummer) & " / " & CStr(auftrag.@kommission)),
                            New XAttribute("typeOfDispatch", Versandart(CStr(auftrag.@lieferart))),
                            New XAttribute("trackingUrl", ""))
    End Function

    ''' <summary>
    ''' Der früheste noch ausstehende Liefertag (JJJJMMTT) aller Positionen, sonst "".
    ''' </summary>
    Private Function NaechsteAuslieferung(ByVal auftraege As IEnumerable(Of XElement)) As String
        Return auftraege.SelectMany(Function(a) a.Elements("position")) _
                        .Select(Function(p) NaechsterLiefertag(p)) _
                        .Where(Function(t) t <> "") _
                        .DefaultIfEmpty("").Min()
    End Function

    Private Function Versandart(ByVal lieferart As String) As String
        Select Case lieferart
            Case "tour"
                Return "Tour"
            Case "paketdienst", "paketdienstFesteAdresse"
                Return "Paketdienst"
            Case Else
                Return lieferart
        End Select
    End Function

    Private Function Merkmale(ByVal auftrag As XElement) As String
        Dim teile As New List(Of String) From {CStr(auftrag.@art)}
        If CStr(auftrag.@teillieferung) = "true" Then teile.Add("Teillieferung erlaubt")
        If CStr(auftrag.@wunschtermin) <> "" Then teile.Add("Wunschtermin " & CStr(auftrag.@wunschtermin))
        If CStr(auftrag.@kostenstelle) <> "" Then teile.Add("Kostenstelle " & CStr(auftrag.@kostenstelle))
        Return String.Join(", ", teile.Where(Function(t) t <> ""))
    End Function
#End Region

End Class
