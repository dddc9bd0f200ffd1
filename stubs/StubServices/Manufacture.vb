' Stand-in (kein Teil des Programms) für ws_lorvinix_manufacture.manufacture:
' GetAllPublicManufacture (Startform "Daten aktualisieren" und Hintergrundladen beim Start).
' Nennt die Fertigungsdateien (CSV der Fertigung*-Konfiguratoren, aktion.xml), die im Ordner
' data/www/fertigung liegen und vom Host statisch unter /fertigung/ ausgeliefert werden.
Imports System.Web.Services.Description

<WebService(Namespace:="http://portal.example/public/manufacture/manufacture")>
Public Class Manufacture
    Inherits WebService

    Private Const Ns As String = "http://portal.example/public/manufacture/manufacture"

    ''' <summary>
    ''' Antwort "URL-Präfix|Datei1|Datei2|..." für einen bekannten Kunden, sonst "".
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "/GetAllPublicManufacture", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetAllPublicManufacture(ByVal key As String, ByVal KndNr As String) As String
        If KundeZurNummer(KndNr) Is Nothing Then Return ""
        Dim dateien As IEnumerable(Of String) = Directory.GetFiles(Path.Combine(Datenordner, "www", "fertigung")) _
            .Select(Function(d) Path.GetFileName(d)).OrderBy(Function(d) d, StringComparer.Ordinal)
        Return HostAdresse() & "/fertigung/|" & String.Join("|", dateien)
    End Function

End Class
