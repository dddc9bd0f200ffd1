' Stand-in (kein Teil des Programms) für ws_belsaro24_CalculatePrice.CalculatePriceService:
' getPriceXml, Preise und Verfügbarkeit der Aktionsartikel (ArtikelFunktionen.
' ArtikellistePreisUndVerfuegbarkeitsAbfrage). Rechnet den Kundenpreis aus data/artikel.xml und
' den verfügbaren Bestand aus dem Auftragsbuch.
Imports System.Web.Services.Description

<WebService(Namespace:="http://ws.belsaro24.de//calculate_price/services/calculate_price")>
<SoapDocumentService(RoutingStyle:=SoapServiceRoutingStyle.RequestElement)>
Public Class CalculatePriceService
    Inherits WebService

    ''' <summary>
    ''' Anfrage: root/head mit user und password, je Artikel ein request mit product und amount.
    ''' Antwort: root mit einem result je lieferbarem Artikel (article, amount = sofort lieferbare
    ''' Menge, price, price_dimension = Exponent zur Basis 10, info).
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function getPriceXml(ByVal xml As String) As <System.Xml.Serialization.XmlElement("getPriceXmlReturn")> String
        Dim anfrage As XElement = AnfrageLesen(xml)
        Dim kunde As XElement = KundeAusKopf(anfrage)
        Dim antwort As New XElement("root")
        If kunde Is Nothing Then Return antwort.ToString(SaveOptions.DisableFormatting)

        For Each zeile As XElement In anfrage.Elements("request")
            Dim artikel As XElement = ArtikelZurNummer(Attribut(zeile, "product"))
            If Not IstLieferbar(artikel) Then Continue For
            Dim menge As Double = Zahl(Attribut(zeile, "amount"))
            Dim vorrat As Double = Verfuegbar(artikel)
            Dim info As String
            If vorrat >= menge Then
                info = "sofort lieferbar"
            ElseIf vorrat > 0 Then
                info = "Teilmenge lieferbar, Rest ab " & Nachliefertag(Date.Today).ToString("dd.MM.yyyy")
            Else
                info = "lieferbar ab " & Nachliefertag(Date.Today).ToString("dd.MM.yyyy")
            End If
            antwort.Add(New XElement("result",
                                     New XAttribute("article", CStr(artikel.@nummer)),
                                     New XAttribute("amount", ZahlText(Math.Min(menge, vorrat))),
                                     New XAttribute("price", ZahlText(Kundenpreis(artikel, kunde))),
                                     New XAttribute("price_dimension", CStr(artikel.@preisdimension)),
                                     New XAttribute("info", info)))
        Next
        Return antwort.ToString(SaveOptions.DisableFormatting)
    End Function

End Class
