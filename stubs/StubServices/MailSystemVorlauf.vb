' Stand-in (kein Teil des Programms) für ws_lorvinix_vorlauf.mailSystemVorlauf:
' VorlaufEmailVersenden (SortimenteAnzeigen "Senden"). Verschickt nichts, sondern schreibt die
' Mail als HTML-Datei in den Ordner mails/ des Zustandsordners und meldet das Ergebnis als Text.
Imports System.Globalization
Imports System.Net
Imports System.Text
Imports System.Web.Services.Description

<WebService(Namespace:="http://tempuri.org/")>
Public Class MailSystemVorlauf
    Inherits WebService

    ''' <summary>
    ''' Artikel: "Bezeichnung;Artikelnummer;Menge Einheit|" je Zeile. Antwort ist der Text, den das
    ''' Programm anzeigt.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod("http://tempuri.org/VorlaufEmailVersenden", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function VorlaufEmailVersenden(ByVal Kundennummer As String, ByVal EmpfangsAdresse As String, ByVal Ansprechpartner As String, ByVal Artikel As String, ByVal EmailFormat As String, ByVal Ueberschrift As String) As String
        Dim kunde As XElement = KundeZurNummer(Kundennummer)
        If kunde Is Nothing Then Return "Kundennummer unbekannt, E-Mail wurde nicht versendet."
        Dim adresse As String = If(EmpfangsAdresse, "").Trim
        If adresse.IndexOf("@"c) < 1 OrElse adresse.IndexOf("@"c) = adresse.Length - 1 Then
            Return "E-Mail-Adresse ungültig, E-Mail wurde nicht versendet."
        End If

        Dim html As New StringBuilder
        html.AppendLine("<html><body>")
        html.AppendLine("<p>An: " & WebUtility.HtmlEncode(adresse) & "</p>")
        html.AppendLine("<p>Hallo " & WebUtility.HtmlEncode(If(Ansprechpartner, "")) & ",</p>")
        html.AppendLine("<p>" & WebUtility.HtmlEncode(If(String.IsNullOrEmpty(Ueberschrift), "Artikelliste von " & CStr(kunde.@name), Ueberschrift)) & "</p>")
        html.AppendLine("<table>")
        Dim anzahl As Integer = 0
        For Each satz As String In Split(If(Artikel, ""), "|")
            If satz.Trim = "" Then Continue For
            html.Append("<tr>")
            For Each feld As String In Split(satz, ";")
                html.Append("<td>" & WebUtility.HtmlEncode(feld) & "</td>")
            Next
            html.AppendLine("</tr>")
            anzahl += 1
        Next
        html.AppendLine("</table></body></html>")

        SyncLock Sperre
            Dim name As String = Date.Now.ToString("yyyyMMddHHmmssfff", CultureInfo.InvariantCulture) & "_" & Dateiname(adresse) & ".html"
            File.WriteAllText(Path.Combine(Zustand("mails"), name), html.ToString, Encoding.UTF8)
        End SyncLock
        Return "E-Mail mit " & anzahl & " Zeilen an " & adresse & " wurde versendet."
    End Function

End Class
