' Stand-in host (kein Teil des Programms): der Teil, der in der ASP.NET-Anwendungsdomäne läuft.
' Er baut aus den Daten einer Anfrage einen HttpWorkerRequest, lässt HttpRuntime die Seite
' (.asmx) ausführen und gibt Status, Kopfzeilen und Rumpf der Antwort zurück.
Imports System.Threading
Imports System.Web
Imports System.Web.Hosting

''' <summary>
''' Antwort von ASP.NET, über die Grenze der Anwendungsdomäne kopierbar.
''' </summary>
<Serializable>
Public Class Antwort
    Public Status As Integer = 200
    Public Kopfzeilen As New List(Of String())
    Public Rumpf() As Byte = New Byte() {}
End Class

Public Class Anwendung
    Inherits MarshalByRefObject

    ' Ohne Lease lebt das Objekt so lange wie die Anwendungsdomäne.
    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing
    End Function

    Public Function Ausfuehren(ByVal verb As String, ByVal pfad As String, ByVal query As String, ByVal kopf()() As String, ByVal rumpf() As Byte) As Antwort
        Dim anfrage As New Anfrage(pfad.TrimStart("/"c), query, verb, kopf, rumpf)
        HttpRuntime.ProcessRequest(anfrage)
        anfrage.Fertig.WaitOne(120000)
        Return anfrage.Ergebnis
    End Function
End Class

''' <summary>
''' Eine Anfrage für HttpRuntime: Verb, Kopfzeilen (Content-Type, Content-Length, SOAPAction...)
''' und Rumpf kommen vom HttpListener, die Antwort wird in den Speicher geschrieben.
''' </summary>
Public Class Anfrage
    Inherits SimpleWorkerRequest

    Private ReadOnly _verb As String
    Private ReadOnly _kopf As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly _rumpf() As Byte
    Private ReadOnly _ausgabe As New MemoryStream
    Public ReadOnly Ergebnis As New Antwort
    Public ReadOnly Fertig As New ManualResetEvent(False)

    Public Sub New(ByVal seite As String, ByVal query As String, ByVal verb As String, ByVal kopf()() As String, ByVal rumpf() As Byte)
        ' Response bytes go to _ausgabe through the overridden Send methods, not to the TextWriter
        ' that SimpleWorkerRequest writes them to, so the writer passed here is TextWriter.Null.
        MyBase.New(seite, query, TextWriter.Null)
        _verb = verb
        _rumpf = rumpf
        For Each k As String() In kopf
            _kopf(k(0)) = k(1)
        Next
    End Sub

    ''' <summary>
    ''' SimpleWorkerRequest reports GET for every request; this override returns the verb it was
    ''' given, so a POST reaches ASP.NET as POST.
    ''' </summary>
    Public Overrides Function GetHttpVerbName() As String
        Return _verb
    End Function

    Public Overrides Function GetKnownRequestHeader(ByVal index As Integer) As String
        Dim wert As String = Nothing
        _kopf.TryGetValue(GetKnownRequestHeaderName(index), wert)
        Return wert
    End Function

    Public Overrides Function GetUnknownRequestHeader(ByVal name As String) As String
        Dim wert As String = Nothing
        _kopf.TryGetValue(name, wert)
        Return wert
    End Function

    Public Overrides Function GetUnknownRequestHeaders() As String()()
        Dim liste As New List(Of String())
        For Each k As KeyValuePair(Of String, String) In _kopf
            If GetKnownRequestHeaderIndex(k.Key) < 0 Then liste.Add(New String() {k.Key, k.Value})
        Next
        Return liste.ToArray()
    End Function

    Public Overrides Function GetPreloadedEntityBody() As Byte()
        Return _rumpf
    End Function

    Public Overrides Function GetPreloadedEntityBodyLength() As Integer
        Return _rumpf.Length
    End Function

    Public Overrides Function GetTotalEntityBodyLength() As Integer
        Return _rumpf.Length
    End Function

    Public Overrides Function IsEntireEntityBodyIsPreloaded() As Boolean
        Return True
    End Function

    Public Overrides Function ReadEntityBody(ByVal buffer() As Byte, ByVal size As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' SimpleWorkerRequest ignores the status and response headers; these overrides keep them in
    ''' Ergebnis.
    ''' </summary>
    Public Overrides Sub SendStatus(ByVal statusCode As Integer, ByVal statusDescription As String)
        Ergebnis.Status = statusCode
    End Sub

    Public Overrides Sub SendKnownResponseHeader(ByVal index As Integer, ByVal value As String)
        Ergebnis.Kopfzeilen.Add(New String() {GetKnownResponseHeaderName(index), value})
    End Sub

    Public Overrides Sub SendUnknownResponseHeader(ByVal name As String, ByVal value As String)
        Ergebnis.Kopfzeilen.Add(New String() {name, value})
    End Sub

    Public Overrides Sub SendResponseFromMemory(ByVal data() As Byte, ByVal length As Integer)
        _ausgabe.Write(data, 0, length)
    End Sub

    Public Overrides Sub SendResponseFromFile(ByVal filename As String, ByVal offset As Long, ByVal length As Long)
        Using f As New FileStream(filename, FileMode.Open, FileAccess.Read)
            f.Seek(offset, SeekOrigin.Begin)
            Dim puffer(CInt(If(length < 0, f.Length - offset, length)) - 1) As Byte
            Dim gelesen As Integer = f.Read(puffer, 0, puffer.Length)
            _ausgabe.Write(puffer, 0, gelesen)
        End Using
    End Sub

    Public Overrides Sub FlushResponse(ByVal finalFlush As Boolean)
    End Sub

    Public Overrides Sub EndOfRequest()
        Ergebnis.Rumpf = _ausgabe.ToArray()
        Fertig.Set()
    End Sub
End Class
