' Stand-in (kein Teil des Programms) für ws_belsaro_lorvinix_article.ArticleService:
' getCustomerArticleStockInfo (ArtikelFunktionen.ArtikelKundenInformationsAbfrage) liefert die
' Kundenartikelnummer und den Lagerort, die der angemeldete Kunde in data/kunden.xml zu einem
' Artikel hat.
Imports System.Web.Services.Description

<WebService(Namespace:="http://articles.example//iPhone/services/article")>
<SoapDocumentService(RoutingStyle:=SoapServiceRoutingStyle.RequestElement)>
Public Class ArticleService
    Inherits WebService

    ''' <summary>
    ''' Anfrage: root/HEAD mit webuser, webuserPassword und articleId. Antwort: root mit einer row
    ''' (articleId, customerArticleId, info = Lagerort) je Kundenartikeleintrag zu diesem Artikel.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function getCustomerArticleStockInfo(ByVal requestString As String) As <System.Xml.Serialization.XmlElement("getCustomerArticleStockInfoReturn")> String
        Dim anfrage As XElement = AnfrageLesen(requestString)
        Dim kunde As XElement = KundeAusKopf(anfrage)
        Dim artikel As String = KopfAttribut(anfrage, "articleId").Replace(" ", "")
        Dim antwort As New XElement("root")
        If kunde IsNot Nothing Then
            For Each eintrag As XElement In kunde.Elements("kundenartikel").Where(Function(k) CStr(k.@artikel) = artikel)
                antwort.Add(New XElement("row",
                                         New XAttribute("articleId", CStr(eintrag.@artikel)),
                                         New XAttribute("customerArticleId", CStr(eintrag.@kundenartikelnummer)),
                                         New XAttribute("info", CStr(eintrag.@lagerort))))
            Next
        End If
        Return antwort.ToString(SaveOptions.DisableFormatting)
    End Function

End Class
