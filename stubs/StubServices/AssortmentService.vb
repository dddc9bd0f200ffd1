' Stand-in (kein Teil des Programms) für ws_belsaro24_Assortment.AssortmentService:
' assortmentRequestXml (common.sortimenteLadenvbh24). Listet die Sortimente des angemeldeten
' Kunden aus data/sortimente.xml oder liefert die Artikel eines seiner Sortimente.
Imports System.Web.Services.Description

<WebService(Namespace:="http://ws.shopservice.example//assortment/services/assortment")>
<SoapDocumentService(RoutingStyle:=SoapServiceRoutingStyle.RequestElement)>
Public Class AssortmentService
    Inherits WebService

    ''' <summary>
    ''' Anfrage: root/head mit user, password, type und assortmentid. Ohne assortmentid: root mit
    ''' einem result je Sortiment des Kunden (assortmentid, assortmentname, modificationdate_head
    ''' TT.MM.JJJJ). Mit assortmentid: root mit einem result je Artikel (article, description,
    ''' amount_unit, quantity_unit = Verpackungseinheit mal 100000, distributor_article,
    ''' article_type).
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function assortmentRequestXml(ByVal xml As String) As <System.Xml.Serialization.XmlElement("assortmentRequestXmlReturn")> String
        Dim anfrage As XElement = AnfrageLesen(xml)
        Dim kunde As XElement = KundeAusKopf(anfrage)
        Dim antwort As New XElement("root")
        If kunde Is Nothing Then Return antwort.ToString(SaveOptions.DisableFormatting)

        Dim nummer As String = CStr(kunde.@nummer)
        Dim sortimente As IEnumerable(Of XElement) = Laden("sortimente.xml").Root.Elements("sortiment") _
            .Where(Function(s) Split(CStr(s.@kunden), " ").Contains(nummer))
        Dim gesucht As String = KopfAttribut(anfrage, "assortmentid").Trim
        If gesucht = "" Then
            For Each sortiment As XElement In sortimente
                antwort.Add(New XElement("result",
                                         New XAttribute("assortmentid", CStr(sortiment.@id)),
                                         New XAttribute("assortmentname", CStr(sortiment.@name)),
                                         New XAttribute("modificationdate_head", CStr(sortiment.@geaendert))))
            Next
        Else
            Dim sortiment As XElement = sortimente.FirstOrDefault(Function(s) CStr(s.@id) = gesucht)
            If sortiment IsNot Nothing Then
                For Each position As XElement In sortiment.Elements("position")
                    Dim artikel As XElement = ArtikelZurNummer(CStr(position.@artikel))
                    If artikel Is Nothing Then Continue For
                    antwort.Add(New XElement("result",
                                             New XAttribute("article", CStr(artikel.@nummer)),
                                             New XAttribute("description", CStr(artikel.@bezeichnung)),
                                             New XAttribute("amount_unit", CStr(artikel.@einheit)),
                                             New XAttribute("quantity_unit", ZahlText(Zahl(CStr(artikel.@vpe)) * 100000)),
                                             New XAttribute("distributor_article", CStr(artikel.@lieferantennummer)),
                                             New XAttribute("article_type", CStr(artikel.@typ))))
                Next
            End If
        End If
        Return antwort.ToString(SaveOptions.DisableFormatting)
    End Function

End Class
