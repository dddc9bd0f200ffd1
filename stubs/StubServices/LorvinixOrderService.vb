' Stand-in (kein Teil des Programms) für ws_belsaro_lorvinix_order.OrderService:
' getCustomerArticleInfo, die Preis- und Verfügbarkeitsprüfung (ArtikelFunktionenAb2015) und die
' Artikelprüfung beim Reorganisieren (ArtikelFunktionen.ArtikelPruefen). Rechnet Kundenpreis,
' verfügbaren Bestand und Liefertermine aus data/artikel.xml und den gespeicherten Aufträgen.
Imports System.Web.Services.Description

<WebService(Namespace:="http://orders.example//iPhone/services/order")>
<SoapDocumentService(RoutingStyle:=SoapServiceRoutingStyle.RequestElement)>
Public Class LorvinixOrderService
    Inherits WebService

    ''' <summary>
    ''' Anfrage: root/HEAD (webuser, webuserPassword, typeOfDispatch, ...) und je Artikel eine row
    ''' mit articleId und amount. Antwort: root mit einer row je bekanntem Artikel: refArticleId ist
    ''' der angefragte Artikel, articleId der gelieferte (bei einem Nachfolger dieser), bei einem
    ''' gesperrten Artikel ist refArticleId leer. Dazu Preis, Preisdimension, verfügbare Menge und
    ''' je Liefertermin ein row_additional (confirmedAmount, confirmedDate JJJJMMTT).
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function getCustomerArticleInfo(ByVal requestString As String) As <System.Xml.Serialization.XmlElement("getCustomerArticleInfoReturn")> String
        Dim anfrage As XElement = AnfrageLesen(requestString)
        Dim kunde As XElement = KundeAusKopf(anfrage)
        Dim antwort As New XElement("root")
        If kunde Is Nothing Then Return antwort.ToString(SaveOptions.DisableFormatting)

        Dim versandart As String = KopfAttribut(anfrage, "typeOfDispatch")
        Dim reserviert As New Dictionary(Of String, Double)
        For Each zeile As XElement In anfrage.Elements.Where(Function(e) e.Name.LocalName.ToUpperInvariant = "ROW")
            Dim angefragt As String = Attribut(zeile, "articleId").Replace(" ", "")
            Dim menge As Double = Zahl(Attribut(zeile, "amount"))
            Dim artikel As XElement = ArtikelZurNummer(angefragt)
            If artikel Is Nothing Then Continue For

            Dim referenz As String = angefragt
            Dim info As String = String.Empty
            If CStr(artikel.@nachfolger) <> "" Then
                artikel = ArtikelZurNummer(CStr(artikel.@nachfolger))
                info = "Nachfolgeartikel"
            ElseIf CStr(artikel.@status) <> "" Then
                referenz = ""
                info = "Artikel ausgelaufen"
            End If

            Dim nummer As String = CStr(artikel.@nummer)
            Dim schon As Double = 0
            reserviert.TryGetValue(nummer, schon)
            Dim vorrat As Double = If(referenz = "", 0, Math.Max(0, Verfuegbar(artikel) - schon))
            Dim sofort As Double = Math.Min(menge, vorrat)
            reserviert(nummer) = schon + sofort

            Dim dimension As Integer = CInt(Zahl(CStr(artikel.@preisdimension)))
            Dim row As New XElement("row",
                                    New XAttribute("refArticleId", referenz),
                                    New XAttribute("articleId", nummer),
                                    New XAttribute("articleDescription", CStr(artikel.@bezeichnung)),
                                    New XAttribute("distributorArticle", CStr(artikel.@lieferantennummer)),
                                    New XAttribute("articleAmountUnitId", CStr(artikel.@einheit)),
                                    New XAttribute("articlePackingUnit", CStr(artikel.@vpe)),
                                    New XAttribute("requestAmount", ZahlText(menge)),
                                    New XAttribute("amount", ZahlText(sofort)),
                                    New XAttribute("articleAvailable", If(sofort >= menge, "true", "false")),
                                    New XAttribute("price", ZahlText(Kundenpreis(artikel, kunde))),
                                    New XAttribute("priceDimension", dimension),
                                    New XAttribute("priceDimensionTxt", "je " & ZahlText(10 ^ dimension) & " " & CStr(artikel.@einheit)))
            If referenz <> "" Then
                If sofort > 0 Then
                    row.Add(New XElement("row_additional",
                                         New XAttribute("confirmedAmount", ZahlText(sofort)),
                                         New XAttribute("confirmedDate", Datum(Liefertag(Date.Today, versandart)))))
                End If
                If sofort < menge Then
                    row.Add(New XElement("row_additional",
                                         New XAttribute("confirmedAmount", ZahlText(menge - sofort)),
                                         New XAttribute("confirmedDate", Datum(Nachliefertag(Date.Today)))))
                    info = (info & " Teilmenge ab " & Nachliefertag(Date.Today).ToString("dd.MM.yyyy")).Trim
                End If
            End If
            row.Add(New XAttribute("info", info))
            antwort.Add(row)
        Next
        Return antwort.ToString(SaveOptions.DisableFormatting)
    End Function

End Class
