' Stand-in host (kein Teil des Programms): nimmt auf http://127.0.0.1:PORT/ Anfragen mit einem
' HttpListener an und reicht sie an ASP.NET (HttpRuntime) weiter, das die .asmx-Dienste des
' Site-Ordners ausführt. Statische Dateien (Fertigungsdateien) kommen direkt aus dem Ordner www
' der Stand-in-Daten; Artikel- und Fertigungsbilder sind leere Platzhalterbilder. Aufruf: mono StubHost.exe [PORT] [SITEORDNER]
' Sobald der Listener läuft, steht auf der Konsole die Zeile "ready".
Imports System.Net
Imports System.Threading
Imports System.Web.Hosting

Module Programm

    Private _site As String
    Private _www As String
    Private _anwendung As Anwendung
    Private ReadOnly _sperre As New Object

    Function Main(ByVal args() As String) As Integer
        Dim port As Integer = 8780
        If args.Length > 0 Then port = CInt(args(0))
        ' Ohne Angabe ist der Site-Ordner der über bin/, in dem diese exe liegt.
        If args.Length > 1 Then
            _site = Path.GetFullPath(args(1))
        Else
            _site = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ".."))
        End If
        Dim daten As String = Environment.GetEnvironmentVariable("BELRILIN_STUB_DATA")
        If String.IsNullOrEmpty(daten) Then daten = Path.Combine(_site, "..", "data")
        _www = Path.GetFullPath(Path.Combine(daten, "www")).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar

        AnwendungHolen()

        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("ready")
        Console.Out.Flush()

        While listener.IsListening
            Dim kontext As HttpListenerContext = listener.GetContext()
            ThreadPool.QueueUserWorkItem(Sub() Bearbeiten(kontext))
        End While
        Return 0
    End Function

    ''' <summary>
    ''' Die ASP.NET-Anwendungsdomäne; nach einem Neustart von ASP.NET (z.B. neue Dateien in bin/)
    ''' wird sie neu angelegt.
    ''' </summary>
    Private Function AnwendungHolen(Optional ByVal neu As Boolean = False) As Anwendung
        SyncLock _sperre
            If _anwendung Is Nothing Or neu Then
                _anwendung = CType(ApplicationHost.CreateApplicationHost(GetType(Anwendung), "/", _site), Anwendung)
            End If
            Return _anwendung
        End SyncLock
    End Function

    Private Sub Bearbeiten(ByVal kontext As HttpListenerContext)
        Try
            Dim anfrage As HttpListenerRequest = kontext.Request
            Dim antwort As HttpListenerResponse = kontext.Response
            Dim pfad As String = Uri.UnescapeDataString(anfrage.Url.AbsolutePath)

            If anfrage.HttpMethod = "GET" AndAlso (StatischeDateiSenden(pfad, antwort) OrElse PlatzhalterbildSenden(pfad, antwort)) Then
                Return
            End If

            Dim rumpf() As Byte
            Using ms As New MemoryStream
                anfrage.InputStream.CopyTo(ms)
                rumpf = ms.ToArray()
            End Using
            Dim kopf As New List(Of String())
            For Each name As String In anfrage.Headers.AllKeys
                kopf.Add(New String() {name, anfrage.Headers(name)})
            Next
            Dim query As String = anfrage.Url.Query.TrimStart("?"c)

            Dim ergebnis As Antwort
            Try
                ergebnis = AnwendungHolen().Ausfuehren(anfrage.HttpMethod, pfad, query, kopf.ToArray(), rumpf)
            Catch ex As AppDomainUnloadedException
                ergebnis = AnwendungHolen(True).Ausfuehren(anfrage.HttpMethod, pfad, query, kopf.ToArray(), rumpf)
            End Try

            antwort.StatusCode = ergebnis.Status
            For Each k As String() In ergebnis.Kopfzeilen
                Select Case k(0).ToLowerInvariant
                    Case "content-length", "transfer-encoding", "connection", "keep-alive"
                    Case "content-type"
                        antwort.ContentType = k(1)
                    Case Else
                        antwort.AddHeader(k(0), k(1))
                End Select
            Next
            antwort.ContentLength64 = ergebnis.Rumpf.Length
            antwort.OutputStream.Write(ergebnis.Rumpf, 0, ergebnis.Rumpf.Length)
            antwort.OutputStream.Close()
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString)
            Try
                kontext.Response.StatusCode = 500
                kontext.Response.OutputStream.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Liefert eine Datei unter www/ aus, falls es sie gibt; nichts außerhalb von www/.
    ''' </summary>
    Private Function StatischeDateiSenden(ByVal pfad As String, ByVal antwort As HttpListenerResponse) As Boolean
        Dim datei As String = Path.GetFullPath(Path.Combine(_www, pfad.TrimStart("/"c)))
        If Not datei.StartsWith(_www, StringComparison.Ordinal) OrElse Not File.Exists(datei) Then
            Return False
        End If
        Dim inhalt() As Byte = File.ReadAllBytes(datei)
        Select Case Path.GetExtension(datei).ToLowerInvariant
            Case ".jpg", ".jpeg"
                antwort.ContentType = "image/jpeg"
            Case ".xml"
                antwort.ContentType = "text/xml"
            Case ".csv"
                antwort.ContentType = "text/csv"
            Case Else
                antwort.ContentType = "application/octet-stream"
        End Select
        antwort.ContentLength64 = inhalt.Length
        antwort.OutputStream.Write(inhalt, 0, inhalt.Length)
        antwort.OutputStream.Close()
        Return True
    End Function

    ''' <summary>
    ''' Die Bilder gibt es hier nicht: für jeden Artikel der Daten (PIC/THU + Artikelnummer) und die
    ''' Fertigungsbilder (FERT/) kommt ein leeres weißes JPEG als Platzhalter.
    ''' </summary>
    Private Function PlatzhalterbildSenden(ByVal pfad As String, ByVal antwort As HttpListenerResponse) As Boolean
        Dim treffer = Text.RegularExpressions.Regex.Match(pfad, "^/vbhpictures/(?:(?:PIC|THU)/(?:PIC|THU)(\d+)|FERT/[\w-]+)\.jpg$")
        If Not treffer.Success Then Return False
        If treffer.Groups(1).Success AndAlso Not XDocument.Load(Path.Combine(_www, "..", "artikel.xml")).Root.Elements("artikel").Any(Function(a) a.@nummer = treffer.Groups(1).Value) Then
            Return False
        End If
        Dim inhalt() As Byte
        Using bild As New Drawing.Bitmap(8, 8), ms As New MemoryStream
            Using g As Drawing.Graphics = Drawing.Graphics.FromImage(bild)
                g.Clear(Drawing.Color.White)
            End Using
            bild.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
            inhalt = ms.ToArray()
        End Using
        antwort.ContentType = "image/jpeg"
        antwort.ContentLength64 = inhalt.Length
        antwort.OutputStream.Write(inhalt, 0, inhalt.Length)
        antwort.OutputStream.Close()
        Return True
    End Function

End Module
