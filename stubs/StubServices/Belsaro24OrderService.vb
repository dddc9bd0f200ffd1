' Stand-in (kein Teil des Programms) für ws_belsaro24_order.OrderService: Online-Artikelsuche
' getArticleinfo (ArtikelScan, ArtikelFunktionen.ArtikelInformationsAbfrage), Lieferadressen
' getDeliveryAddress und Mengeneinheiten getAmountUnitDescription (common.KostenstellenLaden und
' MengeneinheitenLaden). Sucht in data/artikel.xml, kunden.xml und mengeneinheiten.xml.
Imports System.Web.Services.Description

<WebService(Namespace:="http://ws.belsaro24.de//order/services/order")>
<SoapDocumentService(RoutingStyle:=SoapServiceRoutingStyle.RequestElement)>
Public Class Belsaro24OrderService
    Inherits WebService

    ''' <summary>
    ''' Anfrage: root/HEAD mit belsaro_article, ean oder delivery_article und user/password.
    ''' Antwort: root mit einer row je lieferbarem Treffer (articlenumber, articledescription,
    ''' article_ean, delivery_articlenumber, quantity_unit = Schlüssel der Mengeneinheit,
    ''' packing_unit, article_type). Ohne gültige Anmeldung gibt es keine Treffer.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function getArticleinfo(ByVal sXML As String) As <System.Xml.Serialization.XmlElement("getArticleinfoReturn")> String
        Dim anfrage As XElement = AnfrageLesen(sXML)
        Dim antwort As New XElement("root")
        If KundeAusKopf(anfrage) IsNot Nothing Then
            Dim nummer As String = KopfAttribut(anfrage, "belsaro_article").Replace(" ", "")
            Dim ean As String = KopfAttribut(anfrage, "ean").Trim
            Dim lieferant As String = KopfAttribut(anfrage, "delivery_article").Trim
            For Each a As XElement In AlleArtikel.Where(Function(x) IstLieferbar(x))
                Dim treffer As Boolean = (nummer <> "" AndAlso CStr(a.@nummer) = nummer) OrElse
                                         (ean <> "" AndAlso CStr(a.@ean) = ean) OrElse
                                         (lieferant <> "" AndAlso String.Equals(CStr(a.@lieferantennummer), lieferant, StringComparison.OrdinalIgnoreCase))
                If treffer Then
                    antwort.Add(New XElement("row",
                                             New XAttribute("articlenumber", CStr(a.@nummer)),
                                             New XAttribute("articledescription", CStr(a.@bezeichnung)),
                                             New XAttribute("article_ean", CStr(a.@ean)),
                                             New XAttribute("delivery_articlenumber", CStr(a.@lieferantennummer)),
                                             New XAttribute("quantity_unit", CStr(a.@einheit)),
                                             New XAttribute("packing_unit", CStr(a.@vpe)),
                                             New XAttribute("article_type", CStr(a.@typ))))
                End If
            Next
        End If
        Return antwort.ToString(SaveOptions.DisableFormatting)
    End Function

    ''' <summary>
    ''' Anfrage: root/head mit user/password. Antwort: root mit einem result je Lieferadresse des
    ''' Kunden (id, name, name2, street, number, zip, location, country).
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function getDeliveryAddress(ByVal requestString As String) As <System.Xml.Serialization.XmlElement("getDeliveryAddressReturn")> String
        Dim kunde As XElement = KundeAusKopf(AnfrageLesen(requestString))
        Dim antwort As New XElement("root")
        If kunde IsNot Nothing Then
            For Each adresse As XElement In kunde.Elements("lieferadresse")
                antwort.Add(New XElement("result", adresse.Attributes))
            Next
        End If
        Return antwort.ToString(SaveOptions.DisableFormatting)
    End Function

    ''' <summary>
    ''' Antwort: root mit einer row je Mengeneinheit (quantityUnitKey, shortDescription,
    ''' longDescription).
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function getAmountUnitDescription() As <System.Xml.Serialization.XmlElement("getAmountUnitDescriptionReturn")> String
        Dim antwort As New XElement("root")
        For Each einheit As XElement In Laden("mengeneinheiten.xml").Root.Elements("einheit")
            antwort.Add(New XElement("row",
                                     New XAttribute("quantityUnitKey", CStr(einheit.@schluessel)),
                                     New XAttribute("shortDescription", CStr(einheit.@kurz)),
                                     New XAttribute("longDescription", CStr(einheit.@lang))))
        Next
        Return antwort.ToString(SaveOptions.DisableFormatting)
    End Function

End Class
