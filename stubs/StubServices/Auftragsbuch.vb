' Stand-in (kein Teil des Programms): das Auftragsbuch der Stand-in-Dienste. Gesendete Aufträge
' liegen als XML unter auftraege/ im Zustandsordner; der verfügbare Bestand eines Artikels ist
' der Bestand aus data/artikel.xml weniger allem, was Aufträge davon schon bestätigt haben.
' Bestellannahme (belsaroTransOrder), Verfügbarkeitsprüfung und Auftragsverfolgung rechnen hier.
Imports System.Globalization

Friend Module Auftragsbuch

    Private ReadOnly Deutsch As CultureInfo = CultureInfo.GetCultureInfo("de-DE")

    Friend Function AlleAuftraege() As List(Of XElement)
        Dim liste As New List(Of XElement)
        SyncLock Sperre
            For Each datei As String In Directory.GetFiles(Zustand("auftraege"), "*.xml")
                liste.Add(XElement.Load(datei))
            Next
        End SyncLock
        Return liste.OrderByDescending(Function(a) CStr(a.@zeitstempel)).ToList
    End Function

    Friend Function AuftraegeDesKunden(ByVal kunde As XElement) As List(Of XElement)
        Dim nummer As String = CStr(kunde.@nummer)
        Return AlleAuftraege.Where(Function(a) CStr(a.@kunde) = nummer).ToList
    End Function

    ''' <summary>
    ''' Bestand laut Stammdaten weniger der schon bestätigten Mengen aller gespeicherten Aufträge.
    ''' </summary>
    Friend Function Verfuegbar(ByVal artikel As XElement) As Double
        Dim nummer As String = CStr(artikel.@nummer)
        Dim vergeben As Double = AlleAuftraege.SelectMany(Function(a) a.Elements("position")) _
                                              .Where(Function(p) CStr(p.@artikel) = nummer) _
                                              .Sum(Function(p) Zahl(CStr(p.@bestaetigt)))
        Return Math.Max(0, Zahl(CStr(artikel.@bestand)) - vergeben)
    End Function

    ''' <summary>
    ''' Liefertag für die Versandart: Tour am nächsten Werktag, Paketdienst zwei Werktage später.
    ''' Ein späterer Wunschtermin (TT.MM.JJJJ) geht vor.
    ''' </summary>
    Friend Function Liefertag(ByVal ab As Date, ByVal lieferart As String, Optional ByVal wunschtermin As String = "") As Date
        Dim tag As Date = Werktage(ab, If(lieferart.ToLowerInvariant.StartsWith("paket") OrElse lieferart = "12", 2, 1))
        Dim wunsch As Date
        If Date.TryParse(wunschtermin, Deutsch, DateTimeStyles.None, wunsch) AndAlso wunsch.Date > tag Then tag = wunsch.Date
        Return tag
    End Function

    ''' <summary>
    ''' Tag, an dem eine nicht vorrätige Restmenge nachgeliefert wird.
    ''' </summary>
    Friend Function Nachliefertag(ByVal ab As Date) As Date
        Return Werktage(ab, 10)
    End Function

    ''' <summary>
    ''' Baut eine Auftragsposition und bestätigt sie gegen den verfügbaren Bestand. Positionen eines
    ''' Fertigungsauftrags werden ganz bestätigt und in zehn Werktagen gefertigt.
    ''' </summary>
    Friend Function PositionBilden(ByVal nr As Integer, ByVal artikelnummer As String, ByVal menge As Double, ByVal text As String,
                                   ByVal fertigung As Boolean, ByVal lieferart As String, ByVal wunschtermin As String,
                                   ByVal reserviert As Dictionary(Of String, Double)) As XElement
        Dim heute As Date = Date.Today
        Dim artikel As XElement = ArtikelZurNummer(artikelnummer)
        Dim position As New XElement("position",
                                     New XAttribute("nr", nr),
                                     New XAttribute("artikel", artikelnummer),
                                     New XAttribute("menge", ZahlText(menge)))
        Dim bestaetigt As Double
        Dim termin As Date = Liefertag(heute, lieferart, wunschtermin)
        If fertigung Then
            bestaetigt = menge
            termin = Nachliefertag(heute)
            position.Add(New XAttribute("text", text), New XAttribute("einheit", "ST"))
        ElseIf artikel IsNot Nothing AndAlso IstLieferbar(artikel) Then
            ' Innerhalb eines Auftrags ist schon Bestätigtes nicht mehr verfügbar.
            Dim schon As Double = 0
            reserviert.TryGetValue(artikelnummer, schon)
            bestaetigt = Math.Min(menge, Math.Max(0, Verfuegbar(artikel) - schon))
            reserviert(artikelnummer) = schon + bestaetigt
            position.Add(New XAttribute("text", CStr(artikel.@bezeichnung)), New XAttribute("einheit", CStr(artikel.@einheit)))
        Else
            bestaetigt = 0
            position.Add(New XAttribute("text", If(text <> "", text, "Artikel unbekannt")), New XAttribute("einheit", ""))
        End If
        position.Add(New XAttribute("bestaetigt", ZahlText(bestaetigt)),
                     New XAttribute("termin", Datum(termin)))
        If bestaetigt < menge Then
            position.Add(New XAttribute("rest", ZahlText(menge - bestaetigt)),
                         New XAttribute("resttermin", Datum(Nachliefertag(heute))))
        End If
        Return position
    End Function

    ''' <summary>
    ''' Speichert einen Auftrag unter einer neuen Auftragsnummer und gibt sie zurück.
    ''' </summary>
    Friend Function Speichern(ByVal auftrag As XElement) As String
        SyncLock Sperre
            Dim ordner As String = Zustand("auftraege")
            Dim letzte As Long = 4500000000
            For Each datei As String In Directory.GetFiles(ordner, "*.xml")
                Dim n As Long
                If Long.TryParse(Path.GetFileNameWithoutExtension(datei), n) AndAlso n > letzte Then letzte = n
            Next
            Dim nummer As String = (letzte + 1).ToString(CultureInfo.InvariantCulture)
            Dim jetzt As Date = Date.Now
            auftrag.SetAttributeValue("nummer", nummer)
            auftrag.SetAttributeValue("zeitstempel", jetzt.ToString("yyyyMMddHHmmssfff", CultureInfo.InvariantCulture))
            auftrag.SetAttributeValue("datum", Datum(jetzt))
            auftrag.Save(Path.Combine(ordner, nummer & ".xml"))
            Return nummer
        End SyncLock
    End Function

#Region "Stand eines Auftrags für die Auftragsverfolgung"
    ''' <summary>
    ''' Offene Menge einer Position am Stichtag: alles, dessen Liefertag noch nicht erreicht ist.
    ''' </summary>
    Friend Function OffeneMenge(ByVal position As XElement) As Double
        Dim heute As String = Datum(Date.Today)
        Dim offen As Double = 0
        If CStr(position.@termin) > heute Then offen += Zahl(CStr(position.@bestaetigt))
        If CStr(position.@rest) <> "" AndAlso CStr(position.@resttermin) > heute Then offen += Zahl(CStr(position.@rest))
        Return offen
    End Function

    ''' <summary>
    ''' Nächster Liefertag einer Position (JJJJMMTT), "" wenn alles geliefert ist.
    ''' </summary>
    Friend Function NaechsterLiefertag(ByVal position As XElement) As String
        Dim heute As String = Datum(Date.Today)
        If CStr(position.@termin) > heute AndAlso Zahl(CStr(position.@bestaetigt)) > 0 Then Return CStr(position.@termin)
        If CStr(position.@rest) <> "" AndAlso CStr(position.@resttermin) > heute Then Return CStr(position.@resttermin)
        Return ""
    End Function

    Friend Function PositionsStatus(ByVal position As XElement) As String
        Dim offen As Double = OffeneMenge(position)
        If offen <= 0 Then Return "geliefert"
        If offen < Zahl(CStr(position.@menge)) Then Return "teilgeliefert"
        If Zahl(CStr(position.@bestaetigt)) < Zahl(CStr(position.@menge)) Then Return "teilweise bestätigt"
        Return "bestätigt"
    End Function

    Friend Function AuftragsStatus(ByVal auftrag As XElement) As String
        Dim status As List(Of String) = auftrag.Elements("position").Select(Function(p) PositionsStatus(p)).ToList
        If status.All(Function(s) s = "geliefert") Then Return "geliefert"
        If status.Any(Function(s) s = "geliefert" OrElse s = "teilgeliefert") Then Return "teilgeliefert"
        Return "offen"
    End Function
#End Region

End Module
