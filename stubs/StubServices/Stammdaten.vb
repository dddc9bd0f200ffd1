' Stand-in (kein Teil des Programms): gemeinsamer Zugriff der Stand-in-Dienste auf ihre Daten.
' Stammdaten (Kunden, Artikel, Mengeneinheiten, Sortimente, Bausätze) liegen als XML im Ordner
' stubs/data (oder BELRILIN_STUB_DATA); was die Dienste speichern (Aufträge, Warenkörbe, Mails,
' Inventuren, Bausatzauswahl) liegt im Zustandsordner BELRILIN_STUB_STATE, sonst /tmp/belrilin-stub.
Imports System.Globalization
Imports System.Web

Friend Module Stammdaten

    ''' <summary>
    ''' Alle Dienste schreiben nur unter dieser Sperre in den Zustandsordner.
    ''' </summary>
    Friend ReadOnly Sperre As New Object

    Friend ReadOnly Property Datenordner() As String
        Get
            Dim ordner As String = Environment.GetEnvironmentVariable("BELRILIN_STUB_DATA")
            If String.IsNullOrEmpty(ordner) Then ordner = Path.Combine(HttpRuntime.AppDomainAppPath, "..", "data")
            Return Path.GetFullPath(ordner)
        End Get
    End Property

    Friend ReadOnly Property Zustandsordner() As String
        Get
            Dim ordner As String = Environment.GetEnvironmentVariable("BELRILIN_STUB_STATE")
            If String.IsNullOrEmpty(ordner) Then ordner = "/tmp/belrilin-stub"
            Directory.CreateDirectory(ordner)
            Return ordner
        End Get
    End Property

    ''' <summary>
    ''' Unterordner des Zustandsordners, wird bei Bedarf angelegt.
    ''' </summary>
    Friend Function Zustand(ByVal ParamArray teile() As String) As String
        Dim ordner As String = Zustandsordner
        For Each teil As String In teile
            ordner = Path.Combine(ordner, Dateiname(teil))
        Next
        Directory.CreateDirectory(ordner)
        Return ordner
    End Function

    Friend Function Laden(ByVal datei As String) As XDocument
        Return XDocument.Load(Path.Combine(Datenordner, datei))
    End Function

#Region "Kunden"
    Friend Function Kunden() As IEnumerable(Of XElement)
        Return Laden("kunden.xml").Root.Elements("kunde")
    End Function

    ''' <summary>
    ''' Der Kunde mit diesem Benutzernamen und Passwort, sonst Nothing. Der Benutzername ist ohne
    ''' Rücksicht auf Groß- und Kleinschreibung, das Passwort genau.
    ''' </summary>
    Friend Function KundeZurAnmeldung(ByVal benutzer As String, ByVal passwort As String) As XElement
        If String.IsNullOrEmpty(benutzer) Then Return Nothing
        Return Kunden.FirstOrDefault(Function(k) String.Equals(CStr(k.@benutzer), benutzer.Trim, StringComparison.OrdinalIgnoreCase) AndAlso CStr(k.@passwort) = passwort)
    End Function

    ''' <summary>
    ''' Der Kunde zur Kundennummer; führende Nullen und Leerzeichen zählen nicht.
    ''' </summary>
    Friend Function KundeZurNummer(ByVal nummer As String) As XElement
        If String.IsNullOrEmpty(nummer) Then Return Nothing
        Dim gesucht As String = nummer.Trim.TrimStart("0"c)
        Return Kunden.FirstOrDefault(Function(k) CStr(k.@nummer).TrimStart("0"c) = gesucht)
    End Function

    ''' <summary>
    ''' Kunde aus dem Kopf einer Anfrage: Attribute user/password oder webuser/webuserPassword.
    ''' </summary>
    Friend Function KundeAusKopf(ByVal anfrage As XElement) As XElement
        Dim benutzer As String = KopfAttribut(anfrage, "webuser")
        Dim passwort As String = KopfAttribut(anfrage, "webuserPassword")
        If benutzer = "" Then
            benutzer = KopfAttribut(anfrage, "user")
            passwort = KopfAttribut(anfrage, "password")
        End If
        Return KundeZurAnmeldung(benutzer, passwort)
    End Function
#End Region

#Region "Artikel"
    Friend Function AlleArtikel() As IEnumerable(Of XElement)
        Return Laden("artikel.xml").Root.Elements("artikel")
    End Function

    Friend Function ArtikelZurNummer(ByVal nummer As String) As XElement
        If String.IsNullOrEmpty(nummer) Then Return Nothing
        Dim gesucht As String = nummer.Replace(" ", "")
        Return AlleArtikel.FirstOrDefault(Function(a) CStr(a.@nummer) = gesucht)
    End Function

    ''' <summary>
    ''' Artikel, die noch geliefert werden: nicht gesperrt und ohne Nachfolger.
    ''' </summary>
    Friend Function IstLieferbar(ByVal artikel As XElement) As Boolean
        Return artikel IsNot Nothing AndAlso CStr(artikel.@status) = "" AndAlso CStr(artikel.@nachfolger) = ""
    End Function

    ''' <summary>
    ''' Preis je Preiseinheit (10 hoch preisdimension Stück) nach dem Rabatt des Kunden.
    ''' </summary>
    Friend Function Kundenpreis(ByVal artikel As XElement, ByVal kunde As XElement) As Double
        Dim rabatt As Double = 0
        If kunde IsNot Nothing Then rabatt = Zahl(CStr(kunde.@rabatt))
        Return Math.Round(Zahl(CStr(artikel.@preis)) * (100 - rabatt) / 100, 2)
    End Function
#End Region

#Region "Anfragen lesen, Zahlen und Daten"
    ''' <summary>
    ''' Liest den XML-Text einer Anfrage; ungültiger Text ergibt ein leeres root-Element.
    ''' </summary>
    Friend Function AnfrageLesen(ByVal text As String) As XElement
        Try
            Return XElement.Parse(text)
        Catch
            Return New XElement("root")
        End Try
    End Function

    ''' <summary>
    ''' Attribut des Kopfelements (HEAD oder head) einer Anfrage, Name ohne Rücksicht auf Groß- und
    ''' Kleinschreibung; fehlt es, ergibt es "".
    ''' </summary>
    Friend Function KopfAttribut(ByVal anfrage As XElement, ByVal name As String) As String
        Dim kopf As XElement = anfrage.Elements.FirstOrDefault(Function(e) e.Name.LocalName.ToUpperInvariant = "HEAD")
        If kopf Is Nothing Then Return ""
        Return Attribut(kopf, name)
    End Function

    Friend Function Attribut(ByVal element As XElement, ByVal name As String) As String
        Dim a As XAttribute = element.Attributes.FirstOrDefault(Function(x) String.Equals(x.Name.LocalName, name, StringComparison.OrdinalIgnoreCase))
        If a Is Nothing Then Return ""
        Return a.Value
    End Function

    ''' <summary>
    ''' Zahl mit Punkt oder Komma als Dezimalzeichen; kein Zahlwert ergibt 0.
    ''' </summary>
    Friend Function Zahl(ByVal text As String) As Double
        Dim wert As Double
        If Double.TryParse(If(text, "").Trim.Replace(",", "."), NumberStyles.Float, CultureInfo.InvariantCulture, wert) Then Return wert
        Return 0
    End Function

    ''' <summary>
    ''' Zahl als Text mit Punkt, ohne unnötige Nachkommastellen (2.5, 20).
    ''' </summary>
    Friend Function ZahlText(ByVal wert As Double) As String
        Return wert.ToString("0.###", CultureInfo.InvariantCulture)
    End Function

    Friend Function Datum(ByVal wert As Date) As String
        Return wert.ToString("yyyyMMdd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Der nächste Werktag (Montag bis Freitag) nach dem Tag, n Werktage weiter.
    ''' </summary>
    Friend Function Werktage(ByVal ab As Date, ByVal anzahl As Integer) As Date
        Dim tag As Date = ab.Date
        While anzahl > 0
            tag = tag.AddDays(1)
            If tag.DayOfWeek <> DayOfWeek.Saturday AndAlso tag.DayOfWeek <> DayOfWeek.Sunday Then anzahl -= 1
        End While
        Return tag
    End Function

    ''' <summary>
    ''' Macht aus einem Text einen Dateinamen ohne Pfadteile.
    ''' </summary>
    Friend Function Dateiname(ByVal text As String) As String
        Dim ergebnis As String = If(text, "")
        For Each c As Char In Path.GetInvalidFileNameChars().Concat({"\"c, "/"c, ":"c})
            ergebnis = ergebnis.Replace(c, "_"c)
        Next
        If ergebnis.Trim(" "c, "."c) = "" Then ergebnis = "_"
        Return ergebnis
    End Function

    ''' <summary>
    ''' Adresse dieses Hosts, wie der Aufrufer sie benutzt hat (z.B. http://127.0.0.1:8780).
    ''' </summary>
    Friend Function HostAdresse() As String
        Dim host As String = HttpContext.Current.Request.Headers("Host")
        If String.IsNullOrEmpty(host) Then host = "127.0.0.1:8780"
        Return "http://" & host
    End Function
#End Region

End Module
