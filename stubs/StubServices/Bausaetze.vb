' Stand-in (kein Teil des Programms) für ws_logs_Bausaetze.bausaetze: die Bausätze der
' Bausatzauswahl und des Bausatzfinders (BausaetzeAnzeigen, Bausatzauswahl). Öffentliche und
' kundeneigene Bausätze stehen in data/bausaetze.xml, ihre Dateien in data/bausaetze/; welche
' öffentlichen Bausätze ein Kunde gewählt hat, steht in bausaetze/ im Zustandsordner.
Imports System.Web.Services.Description

<WebService(Namespace:="http://lorvinix.belsaro.de/bausaetze/")>
Public Class Bausaetze
    Inherits WebService

    Private Const Ns As String = "http://lorvinix.belsaro.de/bausaetze/"

    ''' <summary>
    ''' "Präfix|Name|..." aller öffentlichen Bausätze.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "GetAllPublicBausaetze", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetAllPublicBausaetze(ByVal key As String, ByVal KndNr As String) As String
        Return Liste(Oeffentliche)
    End Function

    ''' <summary>
    ''' "Präfix|Name|..." der öffentlichen Bausätze, die der Kunde gewählt hat.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "GetPublicCustomerBausaetze", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetPublicCustomerBausaetze(ByVal key As String, ByVal KndNr As String) As String
        Return Liste(Gewaehlte(KndNr))
    End Function

    ''' <summary>
    ''' "Präfix|Name|..." der eigenen Bausätze des Kunden.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "GetPrivateCustomerBausaetze", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetPrivateCustomerBausaetze(ByVal key As String, ByVal KndNr As String) As String
        Return Liste(Eigene(KndNr))
    End Function

    ''' <summary>
    ''' "Name|Name|..." (ohne Präfix) aller Bausätze, die der Kunde bekommt: gewählte öffentliche
    ''' und eigene. Das Programm vergleicht sie mit seinen Bausatzdateien.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "GetAllBausaetzePruefen", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetAllBausaetzePruefen(ByVal key As String, ByVal KndNr As String) As String
        Return String.Join("|", Gewaehlte(KndNr).Concat(Eigene(KndNr)))
    End Function

    ''' <summary>
    ''' Speichert die Wahl "Name;Name;..." des Kunden; nur öffentliche Bausätze zählen. "true"
    ''' oder für einen unbekannten Kunden "false".
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "SetPublicCustomerBausaetze", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function SetPublicCustomerBausaetze(ByVal key As String, ByVal KndNr As String, ByVal BausatzListe As String) As String
        Dim kunde As XElement = KundeZurNummer(KndNr)
        If kunde Is Nothing Then Return "false"
        Dim oeffentlich As List(Of String) = Oeffentliche()
        Dim wahl As New XElement("wahl")
        For Each name As String In Split(If(BausatzListe, ""), ";").Distinct
            If oeffentlich.Contains(name) Then wahl.Add(New XElement("bausatz", New XAttribute("datei", name)))
        Next
        SyncLock Sperre
            wahl.Save(Path.Combine(Zustand("bausaetze"), CStr(kunde.@nummer) & ".xml"))
        End SyncLock
        Return "true"
    End Function

    ''' <summary>
    ''' Inhalt eines öffentlichen Bausatzes, "" wenn es ihn nicht gibt.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "GetPublicBausatzLaden", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetPublicBausatzLaden(ByVal Bausatzname As String) As String
        Return Inhalt(Bausatzname, Oeffentliche())
    End Function

    ''' <summary>
    ''' Inhalt eines kundeneigenen Bausatzes, "" wenn es ihn nicht gibt.
    ''' </summary>
    <WebMethod>
    <SoapDocumentMethod(Ns & "GetPrivateBausatzLaden", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetPrivateBausatzLaden(ByVal Bausatzname As String) As String
        Return Inhalt(Bausatzname, Verzeichnis.Where(Function(b) CStr(b.@kunde) <> "").Select(Function(b) CStr(b.@datei)).ToList)
    End Function

#Region "Hilfen"
    Private Function Verzeichnis() As IEnumerable(Of XElement)
        Return Laden("bausaetze.xml").Root.Elements("bausatz")
    End Function

    Private Function Oeffentliche() As List(Of String)
        Return Verzeichnis.Where(Function(b) CStr(b.@kunde) = "").Select(Function(b) CStr(b.@datei)).ToList
    End Function

    Private Function Eigene(ByVal kundennummer As String) As List(Of String)
        Dim kunde As XElement = KundeZurNummer(kundennummer)
        If kunde Is Nothing Then Return New List(Of String)
        Return Verzeichnis.Where(Function(b) CStr(b.@kunde) = CStr(kunde.@nummer)).Select(Function(b) CStr(b.@datei)).ToList
    End Function

    Private Function Gewaehlte(ByVal kundennummer As String) As List(Of String)
        Dim kunde As XElement = KundeZurNummer(kundennummer)
        If kunde Is Nothing Then Return New List(Of String)
        Dim datei As String = Path.Combine(Zustand("bausaetze"), CStr(kunde.@nummer) & ".xml")
        SyncLock Sperre
            If Not File.Exists(datei) Then Return New List(Of String)
            Dim oeffentlich As List(Of String) = Oeffentliche()
            Return XElement.Load(datei).Elements("bausatz").Select(Function(b) CStr(b.@datei)).Where(Function(n) oeffentlich.Contains(n)).ToList
        End SyncLock
    End Function

    Private Function Liste(ByVal namen As IEnumerable(Of String)) As String
        Return String.Join("|", {HostAdresse() & "/bausaetze/"}.Concat(namen))
    End Function

    Private Function Inhalt(ByVal name As String, ByVal erlaubt As List(Of String)) As String
        If Not erlaubt.Contains(name) Then Return ""
        Return File.ReadAllText(Path.Combine(Datenordner, "bausaetze", name))
    End Function
#End Region

End Class
