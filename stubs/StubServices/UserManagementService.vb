' Stand-in (kein Teil des Programms) für ws_belsaro_lorvinix_com_user.UserManagementService:
' Anmeldeprüfung loginCheck (BELSAROZugangsdaten, Zugang hinzufügen). Nimmt die Kunden aus
' data/kunden.xml mit ihrem Benutzernamen und Passwort an und weist alle anderen ab.
Imports System.Web.Services.Description

<WebService(Namespace:="http://services.example//iPhone/services/user")>
<SoapDocumentService(RoutingStyle:=SoapServiceRoutingStyle.RequestElement)>
Public Class UserManagementService
    Inherits WebService

    ''' <summary>
    ''' Anfrage: root/HEAD mit company, countrycode, webuser, webuserPassword. Antwort: root/head
    ''' mit status="OK", customer (Kundennummer) und companycode, oder status="ERROR".
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function loginCheck(ByVal requestString As String) As <System.Xml.Serialization.XmlElement("loginCheckReturn")> String
        Dim anfrage As XElement = AnfrageLesen(requestString)
        Dim kunde As XElement = KundeAusKopf(anfrage)
        Dim kopf As New XElement("head")
        If kunde IsNot Nothing Then
            kopf.Add(New XAttribute("status", "OK"),
                     New XAttribute("customer", CStr(kunde.@nummer)),
                     New XAttribute("companycode", CStr(kunde.@abteilung)))
        Else
            kopf.Add(New XAttribute("status", "ERROR"),
                     New XAttribute("customer", ""),
                     New XAttribute("message", "Benutzername oder Passwort falsch"))
        End If
        Return New XElement("root", kopf).ToString(SaveOptions.DisableFormatting)
    End Function

End Class
