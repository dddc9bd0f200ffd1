' Looks up article data, customer-specific article details, replacement decisions, prices with
' availability and thumbnail images through several generated web service clients and a plain HTTP
' download. Each lookup function creates its own client and may route it through a proxy built
' from My.Settings. It sends a request that carries BELSARO24Username and BELSARO24Userpass, then
' turns the reply into Artikel objects, either by walking row elements of an XML string or by
' splitting text into records on '|' and fields on ';'. The country-specific variants try several
' service methods in turn and stop at the first one that yields a record.
' ArtikelInformationsAbfrage can chain into ArtikelKundenInformationsAbfrage once per found row,
' and the image functions chain download, byte array and Image conversion. Failures are absorbed
' and come back as an empty list, Nothing, a default Artikel or a default action string, not as
' exceptions.
Imports System.Xml
Imports System.IO
Imports System.Net

''' <summary>
''' The module keeps no mutable state of its own. The three private constants below are the
''' attribute names that the XML lookup uses as its search type. Everything else it reads from
''' My.Settings, LaenderModul.LaenderKennzeichen, BELSARO24Username, BELSARO24Userpass and
''' BELSAROKundennummer.
''' </summary>
Module ArtikelFunktionen
    ''' SuchartBELSARO
    Private Const ArtikelSuchartBELSARO As String = "belsaro_article"
    ''' Suchart der Artikelnummer wird auf EAN gestellt
    ''' 
    Private Const ArtikelSuchartEAN As String = "ean"
    ''' Suchart der Artikelnummer wird auf Lieferantenartikelnummer gestellt 
    ''' 
    Private Const ArtikelSuchartLieferantenArtikelnummer As String = "delivery_article"
    ''' Abfrage der Artikelinformationen nach BELSARO interner Artikelnummer (Suchart BELSARO), EAN (Suchart EAN) oder Lieferantenartikelnummer
    Function ArtikelInformationsAbfrage(ByVal Artikelnummer As String) As List(Of Artikel)
        ' The list collects every accepted row from the first query and, if that query yields
        ' nothing, from the fallback query. Callers get an empty list both when nothing matches
        ' and when any step throws, because the outer Catch clears whatever was already added.
        Dim BELSAROArtikelListe As New List(Of Artikel)
        Try
            'Artikelnummertyp bestimmen
            If Artikelnummer.Length > 0 Then
                Dim Typ As String = String.Empty
                ' The search attribute is chosen by length alone: exactly 10 characters means the
                ' internal article number and exactly 13 means EAN. Anything else, for example the
                ' 7-character "AB-1234", is sent as a supplier article number. Content is not
                ' checked, so a 13-character supplier number is first queried as an EAN.
                Select Case Artikelnummer.Length
                    Case 10
                        Typ = ArtikelSuchartBELSARO
                    Case 13
                        Typ = ArtikelSuchartEAN
                    Case Else
                        Typ = ArtikelSuchartLieferantenArtikelnummer
                End Select
                '  Xml Dokument erzeugen
                Dim Auftragswebservice As New ws_belsaro24_order.OrderService
                ' The same proxy setup comes before every web service call in this module. It runs
                ' only when ProxyBetriebAn is set and then takes either the system default proxy
                ' or one built from Proxyadresse and ProxyPort. Only the latter gets credentials:
                ' ProxyBenutzer, the decrypted ProxyPasswort and, when ProxyDomaen is non-empty,
                ' the domain. The empty Catch means a bad address or port leaves the client with
                ' its default proxy handling, and the request is still sent.
                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            ' With the system default proxy, no credentials are assigned here, so
                            ' whatever that proxy already carries is used.
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                ' If decrypting the stored password throws, the credentials are
                                ' still attached, with an empty password instead of being skipped.
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        ' The proxy is assigned last, so if building it or attaching credentials
                        ' throws, no half-configured proxy reaches the client.
                        Auftragswebservice.Proxy = Proxyserver
                    End If
                Catch
                End Try

                ' Timeout on these web service clients is counted in milliseconds, so the call may
                ' wait up to 16 seconds before it throws into the outer Catch.
                Auftragswebservice.Timeout = 16000
                ' The request is a single HEAD element whose attribute name is the search type
                ' chosen above, and the credentials pass through SecurityElement.Escape. For
                ' "AB-1234" the element starts with <HEAD delivery_article="AB-1234" company="01"
                ' and then carries the escaped user and password.
                Dim Anfragexmldokument As String = "<root><HEAD " & Typ & "=""" & Artikelnummer & """ company=""01"" user=""" & System.Security.SecurityElement.Escape(BELSARO24Username) & """ password=""" & System.Security.SecurityElement.Escape(BELSARO24Userpass) & """/></root>"
                Dim Antwort As String = String.Empty
                ' The reply is expected to be an XML string. A network failure, a timeout or
                ' malformed XML throws here or inside the read loop, and the outer Catch turns it
                ' into an empty list.
                Antwort = Auftragswebservice.getArticleinfo(Anfragexmldokument)
                Dim Antwortleser As New StringReader(Antwort)
                Dim XmlLeser As New XmlTextReader(Antwortleser)
                ' XmlTextReader streams the reply node by node and takes every element named row,
                ' whatever its depth or parent. All other elements and node types are passed over.
                Do While (XmlLeser.Read())
                    Select Case XmlLeser.NodeType
                        Case XmlNodeType.Element
                            Select Case XmlLeser.Name
                                Case "row"
                                    Dim EigeneArtikelnummer As String = String.Empty
                                    Dim Bezeichnung As String = String.Empty
                                    Dim EAN As String = String.Empty
                                    Dim Lieferantenartikelnummer As String = String.Empty
                                    Dim Menge As String = String.Empty
                                    Dim VPE As Double = 0
                                    Dim Artikelkennzeichen As String = String.Empty
                                    ' Spaces are removed from the returned article number so that
                                    ' it compares equal to numbers stripped the same way in
                                    ' ArtikelKundenInformationsAbfrage and in the price functions.
                                    EigeneArtikelnummer = Replace(XmlLeser.GetAttribute("articlenumber"), " ", "")
                                    Bezeichnung = XmlLeser.GetAttribute("articledescription")
                                    EAN = XmlLeser.GetAttribute("article_ean")
                                    Lieferantenartikelnummer = XmlLeser.GetAttribute("delivery_articlenumber")
                                    Menge = XmlLeser.GetAttribute("quantity_unit")
                                    Artikelkennzeichen = XmlLeser.GetAttribute("article_type")
                                    Dim Hilfsverpackungseinheit As String = XmlLeser.GetAttribute("packing_unit")
                                    ' IsNumeric checks the raw value first. The comma then becomes
                                    ' a dot, because Val only treats a dot as a decimal separator
                                    ' and stops at a comma. "2,5" becomes "2.5" and VPE 2.5,
                                    ' whereas Val("2,5") alone would give 2. Anything IsNumeric
                                    ' rejects, including an absent attribute, leaves VPE at 0.
                                    If IsNumeric(Hilfsverpackungseinheit) Then
                                        VPE = Val(Replace(Hilfsverpackungseinheit, ",", "."))
                                    Else
                                        VPE = 0
                                    End If

                                    ' A row becomes an article only when both the cleaned article
                                    ' number and the description are non-empty; other rows are
                                    ' skipped silently.
                                    If EigeneArtikelnummer.Length > 0 And Bezeichnung.Length > 0 Then
                                        ' MengeneinheitAuslesenLangbezeichnung converts the raw
                                        ' quantity_unit code before it reaches the constructor.
                                        ' Artikelkennzeichen is not a constructor argument, so it
                                        ' is set afterwards.
                                        Dim BELSAROArtikel As New Artikel(EigeneArtikelnummer, Bezeichnung, EAN, Lieferantenartikelnummer, MengeneinheitAuslesenLangbezeichnung(Menge), VPE)
                                        BELSAROArtikel.Artikelkennzeichen = Artikelkennzeichen
                                        ' With KundenartikeldatenAbrufen switched on, every
                                        ' accepted row costs one extra service round trip through
                                        ' ArtikelKundenInformationsAbfrage. That function writes
                                        ' the customer number and storage location into the same
                                        ' object and returns it, so the list holds the enriched
                                        ' instance.
                                        If My.Settings.KundenartikeldatenAbrufen Then
                                            BELSAROArtikelListe.Add(ArtikelKundenInformationsAbfrage(BELSAROArtikel))
                                        Else
                                            BELSAROArtikelListe.Add(BELSAROArtikel)
                                        End If


                                    End If

                            End Select
                    End Select
                Loop
                ''' Wenn kein Ergebnis deutschland, dann in der Aktuellen Landsversion probieren
                If BELSAROArtikelListe.Count < 1 Then
                    ' Xml Dokument erzeugen
                    Auftragswebservice = New ws_belsaro24_order.OrderService
                    ' This fallback runs only when the first query produced no accepted row. It
                    ' uses a fresh client, so the proxy has to be configured again; nothing
                    ' applied to the first client carries over.
                    Try
                        If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                            Dim Proxyserver As IWebProxy
                            If My.Settings.ProxyStandardUebernehmen Then
                                Proxyserver = WebRequest.DefaultWebProxy
                            Else
                                Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                                If My.Settings.ProxyBenutzerdatenAn Then
                                    'entschlüsseln wird lokal gemacht
                                    Dim Ergebnis As String = String.Empty
                                    Try
                                        Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                        Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                    Catch ex As Exception
                                        Ergebnis = String.Empty
                                    End Try
                                    If My.Settings.ProxyDomaen <> "" Then
                                        Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                    Else
                                        Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                    End If
                                End If
                            End If
                            Auftragswebservice.Proxy = Proxyserver
                        End If
                    Catch
                    End Try

                    ' The fallback always searches by delivery_article, whatever the input length.
                    ' A 10- or 13-character number that was not found as internal number or EAN
                    ' therefore gets a second chance as a supplier number. For a 7-character input
                    ' this simply repeats the first query.
                    Anfragexmldokument = "<root><HEAD delivery_article=""" & Artikelnummer & """ company=""01"" user=""" & System.Security.SecurityElement.Escape(BELSARO24Username) & """ password=""" & System.Security.SecurityElement.Escape(BELSARO24Userpass) & """/></root>"
                    Antwort = Auftragswebservice.getArticleinfo(Anfragexmldokument)
                    Antwortleser = New StringReader(Antwort)
                    XmlLeser = New XmlTextReader(Antwortleser)
                    Do While (XmlLeser.Read())
                        Select Case XmlLeser.NodeType
                            Case XmlNodeType.Element
                                Select Case XmlLeser.Name
                                    Case "row"
                                        Dim EigeneArtikelnummer As String = String.Empty
                                        Dim Bezeichnung As String = String.Empty
                                        Dim EAN As String = String.Empty
                                        Dim Lieferantenartikelnummer As String = String.Empty
                                        Dim Menge As String = String.Empty
                                        Dim VPE As Double = 0
                                        ' The field mapping is the same as in the first pass,
                                        ' except that article_type is not read. Articles found
                                        ' here keep whatever Artikelkennzeichen the Artikel
                                        ' constructor leaves.
                                        EigeneArtikelnummer = Replace(XmlLeser.GetAttribute("articlenumber"), " ", "")
                                        Bezeichnung = XmlLeser.GetAttribute("articledescription")
                                        EAN = XmlLeser.GetAttribute("article_ean")
                                        Lieferantenartikelnummer = XmlLeser.GetAttribute("delivery_articlenumber")
                                        Menge = XmlLeser.GetAttribute("quantity_unit")
                                        Dim Hilfsverpackungseinheit As String = XmlLeser.GetAttribute("packing_unit")
                                        If IsNumeric(Hilfsverpackungseinheit) Then
                                            VPE = Val(Replace(Hilfsverpackungseinheit, ",", "."))
                                        Else
                                            VPE = 0
                                        End If

                                        If EigeneArtikelnummer.Length > 0 And Bezeichnung.Length > 0 Then
                                            Dim BELSAROArtikel As New Artikel(EigeneArtikelnummer, Bezeichnung, EAN, Lieferantenartikelnummer, MengeneinheitAuslesenLangbezeichnung(Menge), VPE)
                                            If My.Settings.KundenartikeldatenAbrufen Then
                                                BELSAROArtikelListe.Add(ArtikelKundenInformationsAbfrage(BELSAROArtikel))
                                            Else
                                                BELSAROArtikelListe.Add(BELSAROArtikel)
                                            End If


                                        End If

                                End Select
                        End Select
                    Loop

                End If

            End If
        Catch ex As Exception
            ' Because the list is cleared here instead of returned, a timeout or a malformed later
            ' part of the reply discards rows that were already parsed.
            BELSAROArtikelListe.Clear()
        End Try
        Return BELSAROArtikelListe
    End Function
    ''' <summary>
    ''' ruft die aktuellen Informationen vom Kunden zum Artikel ab
    ''' </summary>
    ''' <param name="ArtikelAnfrage">Angefragte Artikel</param>
    ''' <returns>erweiterte Artikelinformation</returns>
    ''' <remarks></remarks>
    Function ArtikelKundenInformationsAbfrage(ByVal ArtikelAnfrage As Artikel) As Artikel
        ' The function works on the object it is given. Matching data is written into
        ' ArtikelAnfrage and the same reference is returned, also when the article number is empty
        ' or the call fails, so the caller gets its input back with zero or more fields updated.
        Try
            If ArtikelAnfrage.BELSAROArtikelnummer.Length > 0 Then
                ' This lookup uses a separate article service client, not the order service used
                ' by the main search.
                Dim Auftragswebservice As New ws_belsaro_lorvinix_article.ArticleService
                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        Auftragswebservice.Proxy = Proxyserver
                    End If
                Catch ex As Exception
                End Try

                Auftragswebservice.Timeout = 16000
                ' The request carries the escaped credentials as webuser and webuserPassword,
                ' fixed company and countrycode values, and the article's internal number as
                ' articleId.
                Dim Anfragexmldokument As String = "<root><HEAD  company=""BELSARO"" countrycode=""DE"" webuser=""" & System.Security.SecurityElement.Escape(BELSARO24Username) & """ webuserPassword=""" & System.Security.SecurityElement.Escape(BELSARO24Userpass) & """ articleId=""" & ArtikelAnfrage.BELSAROArtikelnummer & """/></root>"
                Dim Antwort As String = String.Empty
                Antwort = Auftragswebservice.getCustomerArticleStockInfo(Anfragexmldokument)

                Dim Antwortleser As New StringReader(Antwort)
                Dim XmlLeser As New XmlTextReader(Antwortleser)
                Do While (XmlLeser.Read())
                    Select Case XmlLeser.NodeType
                        Case XmlNodeType.Element
                            Select Case XmlLeser.Name
                                Case "row"
                                    'Deklaration
                                    Dim EigeneArtikelnummer As String = String.Empty
                                    Dim Kundenartikelnummer As String = String.Empty
                                    Dim Lagerort As String = String.Empty
                                    EigeneArtikelnummer = Replace(XmlLeser.GetAttribute("articleId"), " ", "")
                                    Kundenartikelnummer = XmlLeser.GetAttribute("customerArticleId")
                                    Lagerort = XmlLeser.GetAttribute("info")
                                    ' Only rows whose articleId, with spaces removed, equals the
                                    ' requested internal number are used. If several rows match,
                                    ' the last one wins, because each overwrites the same two
                                    ' properties. The customer's own article number goes into
                                    ' EigeneArtikelnummer and the info attribute into Lagerort.
                                    If ArtikelAnfrage.BELSAROArtikelnummer = EigeneArtikelnummer Then
                                        'Artikelinf finden
                                        ArtikelAnfrage.EigeneArtikelnummer = Kundenartikelnummer
                                        ArtikelAnfrage.Lagerort = Lagerort
                                    End If
                            End Select
                    End Select
                Loop

            End If
        Catch ex As Exception
            ' Unlike the other lookups, this one reports failures with a message box and still
            ' returns the article, keeping any fields set before the failure. Because
            ' ArtikelInformationsAbfrage calls it once per row, an unreachable service can show
            ' one box for each found article.
            MsgBox(ex.Message)
        End Try
        Return ArtikelAnfrage
    End Function
    ''' <summary>
    ''' entscheiden ob ein Artikel bestehen bleibt, oder ob ein Artikel getauscht oder entfernt werden soll
    ''' </summary>
    ''' <param name="Artikelnummer">Artikelnummer welche geprüft werden soll</param>
    ''' <returns>  "loeschen","ersetzen"...</returns>
    ''' <remarks></remarks>
    Function ArtikelPruefen(ByVal Artikelnummer As String) As String
        ' This is the answer for empty input, a reply without row elements, rows that decide
        ' nothing, and any exception. The possible results are this value, "behalten", "ersetzen"
        ' and "loeschen".
        Dim HandlungAnweisung As String = "stehenlassen"
        Try

            If Artikelnummer.Length > 0 Then

                ' Xml Dokument erzeugen
                Dim Auftragswebservice As New ws_belsaro_lorvinix_order.OrderService
                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        Auftragswebservice.Proxy = Proxyserver
                    End If
                Catch
                End Try

                Auftragswebservice.Timeout = 16000
                ' The request has a HEAD element with the escaped credentials and one row asking
                ' for the given articleId with amount 1. getCustomerArticleInfo answers with row
                ' elements that carry refArticleId and articleId.
                Dim Anfragexmldokument As String = "<root><HEAD company=""BELSARO"" countrycode=""DE"" webuser=""" & System.Security.SecurityElement.Escape(BELSARO24Username) & """ webuserPassword=""" & System.Security.SecurityElement.Escape(BELSARO24Userpass) & """/><row articleId=""" & Artikelnummer & """ amount=""1""/></root>"
                Dim Antwort As String = String.Empty
                Antwort = Auftragswebservice.getCustomerArticleInfo(Anfragexmldokument)

                Dim Antwortleser As New StringReader(Antwort)
                Dim XmlLeser As New XmlTextReader(Antwortleser)
                Do While (XmlLeser.Read())
                    Select Case XmlLeser.NodeType
                        Case XmlNodeType.Element
                            Select Case XmlLeser.Name
                                Case "row"
                                    'Deklaration
                                    Dim LorvinixInterneArtikelnummer As String = String.Empty
                                    Dim RefArtikelnummer As String = String.Empty
                                    Dim MarkierterArtikelnummer As String = String.Empty
                                    ' Only refArticleId has its spaces removed; articleId is
                                    ' compared exactly as delivered.
                                    RefArtikelnummer = Replace(XmlLeser.GetAttribute("refArticleId"), " ", "")
                                    MarkierterArtikelnummer = XmlLeser.GetAttribute("articleId")
                                    LorvinixInterneArtikelnummer = Artikelnummer
                                    ' Let N be the queried number, R the row's refArticleId and A
                                    ' its articleId. N = R and N = A gives "behalten". N = R and N
                                    ' ≠ A gives "ersetzen". N ≠ R and N = A gives "loeschen". N ≠
                                    ' R and N ≠ A leaves the previous answer. Example: N
                                    ' "1000000001", R "1000000001" and A "1000000002" yield
                                    ' "ersetzen". With several rows, the last row that decides
                                    ' wins.
                                    Select Case LorvinixInterneArtikelnummer
                                        Case RefArtikelnummer
                                            If LorvinixInterneArtikelnummer = MarkierterArtikelnummer Then
                                                HandlungAnweisung = "behalten"
                                            Else
                                                HandlungAnweisung = "ersetzen"
                                            End If
                                        ' Case <> is the complement of the first Case, so exactly
                                        ' one branch is entered for each row.
                                        Case <> RefArtikelnummer
                                            If LorvinixInterneArtikelnummer = MarkierterArtikelnummer Then
                                                HandlungAnweisung = "loeschen"
                                            End If

                                    End Select


                            End Select
                    End Select
                Loop

            End If


        Catch ex As Exception
            HandlungAnweisung = "stehenlassen"
        End Try

        Return HandlungAnweisung
    End Function
    ''' <summary>
    ''' ruft die einklink getauschent Artikelnummer ab über die Funktion getcustomerArticleinfo
    ''' </summary>
    ''' <param name="Artikelnummer">Artikelnummer die abgerufen werden soll</param>
    ''' <returns>Neuer Artikel um Austausch zu ermöglichen</returns>
    ''' <remarks></remarks>
    Function AustauschArtikelAbrufenUeberGetCustomerArticleInfo(ByVal Artikelnummer As String) As Artikel
        ' This placeholder, built from two empty strings, is returned when the input is empty,
        ' when no row arrives, or when anything throws.
        Dim Austausch As New Artikel("", "")
        Try
            If Artikelnummer.Length > 0 Then
                Dim EigeneArtikelnummer As String = String.Empty
                Dim Bezeichnung As String = String.Empty

                ' Xml Dokument erzeugen
                Dim Auftragswebservice As New ws_belsaro_lorvinix_order.OrderService
                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        Auftragswebservice.Proxy = Proxyserver
                    End If
                Catch
                End Try

                Auftragswebservice.Timeout = 16000
                ' The request is identical to the one in ArtikelPruefen; the two functions differ
                ' only in what they read from the reply rows.
                Dim Anfragexmldokument As String = "<root><HEAD company=""BELSARO"" countrycode=""DE"" webuser=""" & System.Security.SecurityElement.Escape(BELSARO24Username) & """ webuserPassword=""" & System.Security.SecurityElement.Escape(BELSARO24Userpass) & """/><row articleId=""" & Artikelnummer & """ amount=""1""/></root>"
                Dim Antwort As String = String.Empty
                Antwort = Auftragswebservice.getCustomerArticleInfo(Anfragexmldokument)

                Dim Antwortleser As New StringReader(Antwort)
                Dim XmlLeser As New XmlTextReader(Antwortleser)
                Do While (XmlLeser.Read())
                    Select Case XmlLeser.NodeType
                        Case XmlNodeType.Element
                            Select Case XmlLeser.Name
                                ' Each row builds a new Artikel that replaces the previous one, so
                                ' with several rows only the last row's data is returned.
                                Case "row"
                                    'Deklaration

                                    Bezeichnung = XmlLeser.GetAttribute("articleDescription")
                                    EigeneArtikelnummer = XmlLeser.GetAttribute("articleId")
                                    Austausch = New Artikel(EigeneArtikelnummer, Bezeichnung)
                                    Dim VPE As Double = 0
                                    Dim Hilfsverpackungseinheit As String = XmlLeser.GetAttribute("articlePackingUnit")
                                    If IsNumeric(Hilfsverpackungseinheit) Then
                                        ' CType parses with the current culture, so under a German
                                        ' culture "2,5" becomes 2.5, while Val elsewhere would
                                        ' need the comma replaced. A value that IsNumeric rejects
                                        ' leaves VPE at 0.
                                        VPE = CType(Hilfsverpackungseinheit, Double)

                                    End If

                                    Austausch.VPE = VPE
                                    ' The unit code is stored raw here, without the
                                    ' MengeneinheitAuslesenLangbezeichnung conversion that
                                    ' ArtikelInformationsAbfrage applies, and the EAN is set to an
                                    ' empty string.
                                    Austausch.Mengeneinheit = XmlLeser.GetAttribute("articleAmountUnitId")
                                    Austausch.Lieferantenartikelnummer = XmlLeser.GetAttribute("distributorArticle")
                                    Austausch.EAN = ""

                            End Select
                    End Select
                Loop

            End If

        Catch ex As Exception
            Austausch = New Artikel("", "")
        End Try

        Return Austausch
    End Function
#Region "Artikelinformationsabfrage Länderspeziefisch"

    ''' <summary>
    ''' Up to three service methods are tried in order, and the search stops at the first one that
    ''' yields an article. They are a direct lookup, a lookup by supplier article number, and a
    ''' lookup that returns internal numbers, each of which is then resolved separately. Replies are
    ''' plain text. The Artikel constructor takes number, description, EAN, supplier number, unit
    ''' and VPE in that order, as the copy made in ArtikelPreisUndVerfuegbarkeitsAbfrage shows. EAN
    ''' is always empty and VPE always 1 here.
    ''' </summary>
    Function ArtikelInformationsAbfrageBelgienSylevio(ByVal Artikelnummer As String) As List(Of Artikel)
        Dim BELSAROArtikelListe As New List(Of Artikel)
        Try
            If Artikelnummer.Length > 0 Then
                Dim Auftragswebservice As New ws_belsaro24_be_ArtikelInformationen.ArtikelInformationen
                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        Auftragswebservice.Proxy = Proxyserver
                    End If
                Catch
                End Try

                Auftragswebservice.Timeout = 16000
                'Abfrage nach Artikelnummer
                Dim Antwort As String = String.Empty
                Dim AntwortSchnipselArray(0) As String
                ' Split on an empty reply yields one empty field, so an article that is not found
                ' fails the length test below instead of throwing.
                AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummer(BELSARO24Username, BELSARO24Userpass, Artikelnummer), ";")
                ' The first stage needs at least seven fields. For the example reply
                ' "Desc;x;S-1;Stk;y;1000000001;S-2", the number 1000000001 comes from field 5 and
                ' the description Desc from field 0. The supplier number S-1 comes from field 2,
                ' the unit Stk from field 3, and S-2 from field 6 as the second supplier number.
                ' Fields 1 and 4 are not used.
                If AntwortSchnipselArray.Length >= 7 Then
                    Dim ArtikelEintrag As New Artikel(AntwortSchnipselArray(5), AntwortSchnipselArray(0), "", AntwortSchnipselArray(2), AntwortSchnipselArray(3), 1)

                    ArtikelEintrag.Lieferantenartikelnummer2 = AntwortSchnipselArray(6)
                    BELSAROArtikelListe.Add(ArtikelEintrag)
                End If

                If BELSAROArtikelListe.Count < 1 Then
                    Antwort = Auftragswebservice.getArtikelInformationenSylevioMitLieferantenartikelnummer(BELSARO24Username, BELSARO24Userpass, Artikelnummer)
                    ' Several records may come back in the second stage. Each needs six fields,
                    ' and its description joins fields 0 and 1 with a space, so
                    ' "Desc;Extra;S-1;Stk;y;1000000001" gives the description "Desc Extra".
                    ' Shorter pieces, such as an empty one after a trailing '|', are skipped.
                    AntwortSchnipselArray = Split(Antwort, "|")
                    For i = 0 To AntwortSchnipselArray.Length - 1
                        Dim ErgebnisArray() As String = Split(AntwortSchnipselArray(i), ";")
                        If ErgebnisArray.Length >= 6 Then
                            BELSAROArtikelListe.Add(New Artikel(ErgebnisArray(5), ErgebnisArray(0) & " " & ErgebnisArray(1), "", ErgebnisArray(2), ErgebnisArray(3), 1))
                        End If
                    Next
                End If

                If BELSAROArtikelListe.Count < 1 Then
                    ' In the third stage the reply is a '|'-separated list of numbers. Empty
                    ' entries and the literal text false are skipped, and each remaining number
                    ' costs one more getArtikelInformationenSylevio call. These detail records
                    ' need only six fields and get no second supplier number.
                    Antwort = Auftragswebservice.getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummer(BELSARO24Username, BELSARO24Userpass, Artikelnummer)
                    AntwortSchnipselArray = Split(Antwort, "|")
                    For i = 0 To AntwortSchnipselArray.Length - 1
                        If AntwortSchnipselArray(i).Length > 0 And AntwortSchnipselArray(i) <> "false" Then
                            Dim Antwort2 As String = Auftragswebservice.getArtikelInformationenSylevio(BELSARO24Username, BELSARO24Userpass, AntwortSchnipselArray(i))
                            Dim AntwortSchnipselArray2(0) As String
                            AntwortSchnipselArray2 = Split(Antwort2, ";")
                            If AntwortSchnipselArray2.Length >= 6 Then
                                Dim ArtikelEintrag As New Artikel(AntwortSchnipselArray2(5), AntwortSchnipselArray2(0), "", AntwortSchnipselArray2(2), AntwortSchnipselArray2(3), 1)
                                BELSAROArtikelListe.Add(ArtikelEintrag)
                            End If
                        End If
                    Next
                End If

            End If
        Catch ex As Exception
            BELSAROArtikelListe.Clear()
        End Try

        Return BELSAROArtikelListe
    End Function
    ''' <summary>
    ''' Same three-stage order and field layout as ArtikelInformationsAbfrageBelgienSylevio, with the
    ''' Belgium service methods. The last stage resolves through getArtikelInformationenSylevio.
    ''' </summary>
    Function ArtikelInformationsAbfrageBelgien(ByVal Artikelnummer As String) As List(Of Artikel)
        Dim BELSAROArtikelListe As New List(Of Artikel)
        Try
            If Artikelnummer.Length > 0 Then
                Dim Auftragswebservice As New ws_belsaro24_be_ArtikelInformationen.ArtikelInformationen
                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        Auftragswebservice.Proxy = Proxyserver
                    End If
                Catch
                End Try

                Auftragswebservice.Timeout = 16000
                'Abfrage nach Artikelnummer
                Dim Antwort As String = String.Empty
                Dim AntwortSchnipselArray(0) As String
                ' As in the Sylevio variant, only this first stage keeps field 6. Records added by
                ' the later stages carry no Lieferantenartikelnummer2.
                AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenBelgium(BELSARO24Username, BELSARO24Userpass, Artikelnummer), ";")
                If AntwortSchnipselArray.Length >= 7 Then
                    Dim ArtikelEintrag As New Artikel(AntwortSchnipselArray(5), AntwortSchnipselArray(0), "", AntwortSchnipselArray(2), AntwortSchnipselArray(3), 1)
                    'Lieferantenartikelnummer2
                    ArtikelEintrag.Lieferantenartikelnummer2 = AntwortSchnipselArray(6)
                    BELSAROArtikelListe.Add(ArtikelEintrag)
                End If

                If BELSAROArtikelListe.Count < 1 Then
                    Antwort = Auftragswebservice.getArtikelInformationenBelgiumMitLieferantenartikelnummer(BELSARO24Username, BELSARO24Userpass, Artikelnummer)
                    AntwortSchnipselArray = Split(Antwort, "|")
                    For i = 0 To AntwortSchnipselArray.Length - 1
                        Dim ErgebnisArray() As String = Split(AntwortSchnipselArray(i), ";")
                        If ErgebnisArray.Length >= 6 Then
                            BELSAROArtikelListe.Add(New Artikel(ErgebnisArray(5), ErgebnisArray(0) & " " & ErgebnisArray(1), "", ErgebnisArray(2), ErgebnisArray(3), 1))
                        End If
                    Next
                End If

                If BELSAROArtikelListe.Count < 1 Then
                    Antwort = Auftragswebservice.getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummer(BELSARO24Username, BELSARO24Userpass, Artikelnummer)
                    AntwortSchnipselArray = Split(Antwort, "|")
                    For i = 0 To AntwortSchnipselArray.Length - 1
                        If AntwortSchnipselArray(i).Length > 0 And AntwortSchnipselArray(i) <> "false" Then
                            Dim Antwort2 As String = Auftragswebservice.getArtikelInformationenSylevio(BELSARO24Username, BELSARO24Userpass, AntwortSchnipselArray(i))
                            Dim AntwortSchnipselArray2(0) As String
                            AntwortSchnipselArray2 = Split(Antwort2, ";")
                            If AntwortSchnipselArray2.Length >= 6 Then
                                Dim ArtikelEintrag As New Artikel(AntwortSchnipselArray2(5), AntwortSchnipselArray2(0), "", AntwortSchnipselArray2(2), AntwortSchnipselArray2(3), 1)
                                BELSAROArtikelListe.Add(ArtikelEintrag)
                            End If
                        End If
                    Next
                End If

            End If
        Catch ex As Exception
            BELSAROArtikelListe.Clear()
        End Try

        Return BELSAROArtikelListe
    End Function
    'Griechenland
    Function ArtikelInformationsAbfrageGriechenland(ByVal Artikelnummer As String) As List(Of Artikel)
        ' There are only two stages here: a single-record lookup, then a '|'-separated lookup
        ' through getArtikelInformationenGriechenlandArtikelnummerZwei. Unlike the Belgian
        ' variants, the first stage accepts six fields and sets no second supplier number, so a
        ' field 6 is ignored when present.
        Dim BELSAROArtikelListe As New List(Of Artikel)
        Try
            If Artikelnummer.Length > 0 Then
                Dim Auftragswebservice As New ws_belsaro24_gr_ArtikelInformation.ArtikelInformationenGriechenland
                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        Auftragswebservice.Proxy = Proxyserver
                    End If
                Catch
                End Try

                Auftragswebservice.Timeout = 16000
                'Abfrage nach Artikelnummer
                Dim Antwort As String = String.Empty
                Dim AntwortSchnipselArray(0) As String
                AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenGriechenland(BELSARO24Username, BELSARO24Userpass, Artikelnummer), ";")
                If AntwortSchnipselArray.Length >= 6 Then
                    BELSAROArtikelListe.Add(New Artikel(AntwortSchnipselArray(5), AntwortSchnipselArray(0), "", AntwortSchnipselArray(2), AntwortSchnipselArray(3), 1))
                End If
                If BELSAROArtikelListe.Count < 1 Then
                    Antwort = Auftragswebservice.getArtikelInformationenGriechenlandArtikelnummerZwei(BELSARO24Username, BELSARO24Userpass, Artikelnummer)
                    AntwortSchnipselArray = Split(Antwort, "|")
                    For i = 0 To AntwortSchnipselArray.Length - 1
                        Dim ErgebnisArray() As String = Split(AntwortSchnipselArray(i), ";")
                        If ErgebnisArray.Length >= 6 Then
                            BELSAROArtikelListe.Add(New Artikel(ErgebnisArray(5), ErgebnisArray(0) & " " & ErgebnisArray(1), "", ErgebnisArray(2), ErgebnisArray(3), 1))
                        End If
                    Next
                End If

            End If
        Catch ex As Exception
            BELSAROArtikelListe.Clear()
        End Try

        Return BELSAROArtikelListe
    End Function
    ''' <summary>
    ''' One call returns '|'-separated records whose field order differs from the other countries.
    ''' Field 0 is the article number, field 1 the supplier number, field 2 the description, field 3
    ''' the VPE and field 4 the storage location; unit and EAN stay empty. Example:
    ''' "1000000001;S-1;Desc;5;A-12" gives VPE 5 and Lagerort A-12. Records with fewer than five
    ''' fields are skipped.
    ''' </summary>
    Function ArtikelInformationsAbfrageNiederlande(ByVal Artikelnummer As String) As List(Of Artikel)
        Dim BELSAROArtikelListe As New List(Of Artikel)
        Try
            If Artikelnummer.Length > 0 Then
                Dim Auftragswebservice As New ws_belsaro24_nl_ArtikelInformationen.ArtikelInformationenNiederlande
                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        Auftragswebservice.Proxy = Proxyserver
                    End If
                Catch
                End Try

                Auftragswebservice.Timeout = 16000
                'Abfrage nach Artikelnummer
                Dim AntwortSchnipselArray(0) As String
                AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenNiederlande(BELSARO24Username, BELSARO24Userpass, Artikelnummer), "|")
                For k = 0 To AntwortSchnipselArray.Length - 1
                    Dim AntwortDetailSchnipselArray() As String = Split(AntwortSchnipselArray(k), ";")

                    If AntwortDetailSchnipselArray.Length >= 5 Then
                        Dim MengeArtikel As Double = 1
                        ' A non-numeric VPE field falls back to 1, not to 0 as in the XML lookup.
                        ' CType reads the value with the current culture.
                        If IsNumeric(AntwortDetailSchnipselArray(3)) Then
                            MengeArtikel = CType(AntwortDetailSchnipselArray(3), Double)
                        End If

                        Dim ArtikelDatensatz As New Artikel(AntwortDetailSchnipselArray(0), AntwortDetailSchnipselArray(2), "", AntwortDetailSchnipselArray(1), "", MengeArtikel)
                        ArtikelDatensatz.Lagerort = AntwortDetailSchnipselArray(4)
                        BELSAROArtikelListe.Add(ArtikelDatensatz)


                    End If
                Next
            End If
        Catch ex As Exception
            BELSAROArtikelListe.Clear()
        End Try

        Return BELSAROArtikelListe
    End Function
    ''' <summary>
    ''' There are two stages: a single record, then '|'-separated records through
    ''' getArtikelInformationenEnglandLiefArtNr. Both need seven fields and build the description
    ''' from fields 0 and 1. They take the supplier number from field 6, not from field 2 as the
    ''' Belgian and Greek variants do.
    ''' </summary>
    Function ArtikelInformationsAbfrageEngland(ByVal Artikelnummer As String) As List(Of Artikel)
        Dim BELSAROArtikelListe As New List(Of Artikel)
        Try
            If Artikelnummer.Length > 0 Then
                Dim Auftragswebservice As New ws_lorvinix_england_artikelinfo.ArtikelInformationenEngland
                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        Auftragswebservice.Proxy = Proxyserver
                    End If
                Catch
                End Try

                Auftragswebservice.Timeout = 16000
                'Abfrage nach Artikelnummer
                Dim Antwort As String = String.Empty
                Dim AntwortSchnipselArray(0) As String
                AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenEngland(BELSARO24Username, BELSARO24Userpass, Artikelnummer), ";")
                If AntwortSchnipselArray.Length >= 7 Then
                    BELSAROArtikelListe.Add(New Artikel(AntwortSchnipselArray(5), AntwortSchnipselArray(0) & " " & AntwortSchnipselArray(1), "", AntwortSchnipselArray(6), AntwortSchnipselArray(3), 1))
                End If

                If BELSAROArtikelListe.Count < 1 Then
                    Antwort = Auftragswebservice.getArtikelInformationenEnglandLiefArtNr(BELSARO24Username, BELSARO24Userpass, Artikelnummer)
                    AntwortSchnipselArray = Split(Antwort, "|")
                    For i = 0 To AntwortSchnipselArray.Length - 1
                        Dim ErgebnisArray() As String = Split(AntwortSchnipselArray(i), ";")
                        If ErgebnisArray.Length >= 7 Then
                            BELSAROArtikelListe.Add(New Artikel(ErgebnisArray(5), ErgebnisArray(0) & " " & ErgebnisArray(1), "", ErgebnisArray(6), ErgebnisArray(3), 1))
                        End If
                    Next
                End If

            End If
        Catch ex As Exception
            BELSAROArtikelListe.Clear()
        End Try

        Return BELSAROArtikelListe
    End Function
    ''' <summary>
    ''' There are three stages, each run only when the previous one produced nothing: by article
    ''' number, by EAN and by supplier number. The language setting picks the method family:
    ''' "deutsch" uses the methods ending in Deutsch, and every other value uses the plain ones.
    ''' Records are '|'-separated and need nine fields: 5 is the number, 0 and 1 joined form the
    ''' description, 8 is the EAN, 6 the supplier number, 3 the unit and 7 the VPE.
    ''' </summary>
    Function ArtikelInformationsAbfrageItalien(ByVal Artikelnummer As String) As List(Of Artikel)
        Dim BELSAROArtikelListe As New List(Of Artikel)
        Try
            If Artikelnummer.Length > 0 Then
                Dim Auftragswebservice As New ws_lorvinix_italien_artikelinfo.ArtikelInformationenItalien
                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        Auftragswebservice.Proxy = Proxyserver
                    End If
                Catch
                End Try

                Auftragswebservice.Timeout = 16000
                'Abfrage nach Artikelnummer


                Dim AntwortSchnipselArray(0) As String
                Select Case My.Settings.EingestellteSprache
                    Case "deutsch"
                        ' Dots and slashes are removed only for the article-number stage, so
                        ' "1.234/5" is sent as "12345". The EAN and supplier stages below send the
                        ' input unchanged. The Italian image URL strips the same characters.
                        AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenItalienDeutsch(BELSARO24Username, BELSARO24Userpass, Replace(Replace(Artikelnummer, ".", ""), "/", "")), "|")
                    Case "italienisch"
                        AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenItalien(BELSARO24Username, BELSARO24Userpass, Replace(Replace(Artikelnummer, ".", ""), "/", "")), "|")
                    Case Else
                        AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenItalien(BELSARO24Username, BELSARO24Userpass, Replace(Replace(Artikelnummer, ".", ""), "/", "")), "|")
                End Select
                For j = 0 To AntwortSchnipselArray.Length - 1
                    Dim ErfassungsArray() As String = Split(AntwortSchnipselArray(j), ";")
                    If ErfassungsArray.Length >= 9 Then
                        Dim IstMenge As Double = 1
                        ' VPE defaults to 1 when field 7 is not numeric; CType parses it with the
                        ' current culture.
                        If IsNumeric(ErfassungsArray(7)) Then
                            IstMenge = CType(ErfassungsArray(7), Double)
                        End If
                        BELSAROArtikelListe.Add(New Artikel(ErfassungsArray(5), ErfassungsArray(0) & " " & ErfassungsArray(1), ErfassungsArray(8), ErfassungsArray(6), ErfassungsArray(3), IstMenge))

                    End If

                Next

                If BELSAROArtikelListe.Count < 1 Then
                    Select Case My.Settings.EingestellteSprache
                        Case "deutsch"
                            AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenItalienEANDeutsch(BELSARO24Username, BELSARO24Userpass, Artikelnummer), "|")
                        Case "italienisch"
                            AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenItalienEAN(BELSARO24Username, BELSARO24Userpass, Artikelnummer), "|")
                        Case Else
                            AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenItalienEAN(BELSARO24Username, BELSARO24Userpass, Artikelnummer), "|")
                    End Select

                    For i = 0 To AntwortSchnipselArray.Length - 1
                        Dim ErfassungsArray() As String = Split(AntwortSchnipselArray(i), ";")
                        If ErfassungsArray.Length >= 9 Then
                            Dim IstMenge As Double = 1
                            If IsNumeric(ErfassungsArray(7)) Then
                                IstMenge = CType(ErfassungsArray(7), Double)
                            End If
                            BELSAROArtikelListe.Add(New Artikel(ErfassungsArray(5), ErfassungsArray(0) & " " & ErfassungsArray(1), ErfassungsArray(8), ErfassungsArray(6), ErfassungsArray(3), IstMenge))

                        End If
                    Next
                End If

                If BELSAROArtikelListe.Count < 1 Then
                    Select Case My.Settings.EingestellteSprache
                        Case "deutsch"
                            AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenItalienLiefArtNrDeutsch(BELSARO24Username, BELSARO24Userpass, Artikelnummer), "|")
                        Case "italienisch"
                            AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenItalienLiefArtNr(BELSARO24Username, BELSARO24Userpass, Artikelnummer), "|")
                        Case Else
                            AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenItalienLiefArtNr(BELSARO24Username, BELSARO24Userpass, Artikelnummer), "|")
                    End Select

                    For i = 0 To AntwortSchnipselArray.Length - 1
                        Dim ErfassungsArray() As String = Split(AntwortSchnipselArray(i), ";")
                        If ErfassungsArray.Length >= 9 Then
                            Dim IstMenge As Double = 1
                            If IsNumeric(ErfassungsArray(7)) Then
                                IstMenge = CType(ErfassungsArray(7), Double)
                            End If
                            BELSAROArtikelListe.Add(New Artikel(ErfassungsArray(5), ErfassungsArray(0) & " " & ErfassungsArray(1), ErfassungsArray(8), ErfassungsArray(6), ErfassungsArray(3), IstMenge))

                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            BELSAROArtikelListe.Clear()
        End Try

        Return BELSAROArtikelListe
    End Function
    ''' <summary>
    ''' The call pattern and field order are the same as in ArtikelInformationsAbfrageNiederlande,
    ''' except that field 4 is passed to the constructor as the unit instead of being stored as
    ''' Lagerort.
    ''' </summary>
    Function ArtikelInformationsAbfrageTschechien(ByVal Artikelnummer As String) As List(Of Artikel)
        Dim BELSAROArtikelListe As New List(Of Artikel)
        Try
            If Artikelnummer.Length > 0 Then
                Dim Auftragswebservice As New ws_lorvinix_tschechien_artikelinfo.ArtikelInformationenTschechien
                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        Auftragswebservice.Proxy = Proxyserver
                    End If
                Catch
                End Try

                Auftragswebservice.Timeout = 16000
                'Abfrage nach Artikelnummer
                Dim AntwortSchnipselArray(0) As String
                AntwortSchnipselArray = Split(Auftragswebservice.getArtikelInformationenTschechien(BELSARO24Username, BELSARO24Userpass, Artikelnummer), "|")
                For k = 0 To AntwortSchnipselArray.Length - 1
                    Dim AntwortDetailSchnipselArray() As String = Split(AntwortSchnipselArray(k), ";")

                    If AntwortDetailSchnipselArray.Length >= 5 Then
                        Dim MengeArtikel As Double = 1
                        If IsNumeric(AntwortDetailSchnipselArray(3)) Then
                            MengeArtikel = CType(AntwortDetailSchnipselArray(3), Double)
                        End If

                        Dim ArtikelDatensatz As New Artikel(AntwortDetailSchnipselArray(0), AntwortDetailSchnipselArray(2), "", AntwortDetailSchnipselArray(1), AntwortDetailSchnipselArray(4), MengeArtikel)

                        BELSAROArtikelListe.Add(ArtikelDatensatz)


                    End If
                Next
            End If
        Catch ex As Exception
            BELSAROArtikelListe.Clear()
        End Try

        Return BELSAROArtikelListe
    End Function

#End Region
    ''' <summary>
    ''' Funktion zur Rückgabe von BELSARO Preis und VerfügbarkeitsInformation
    ''' </summary>
    ''' <param name="_Artikel"></param>
    ''' <returns>Preis und Verfügbarkeit </returns>
    ''' <remarks></remarks>
    Function ArtikelPreisUndVerfuegbarkeitsAbfrage(ByVal _Artikel As Artikel) As Artikel
        ' On success the function returns a new Artikel carrying price and availability. It
        ' returns Nothing when the internal number is empty, the reply has no child elements, the
        ' first result does not match, or anything throws. The input object is not modified.
        Try
            If _Artikel.BELSAROArtikelnummer.Length > 0 Then
                Dim ArtikelPreiswebservice As New ws_belsaro24_CalculatePrice.CalculatePriceService


                Try
                    If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                        Dim Proxyserver As IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Proxyserver = WebRequest.DefaultWebProxy
                        Else
                            Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                'entschlüsseln wird lokal gemacht
                                Dim Ergebnis As String = String.Empty
                                Try
                                    Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                    Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Ergebnis = String.Empty
                                End Try
                                If My.Settings.ProxyDomaen <> "" Then
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                                Else
                                    Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                                End If
                            End If
                        End If
                        ArtikelPreiswebservice.Proxy = Proxyserver
                    End If
                Catch
                End Try
                Dim getPricemenge As String = String.Empty
                ' A quantity of zero or less is sent as 1. getPricemenge is a String, so the
                ' numeric Menge is converted to text implicitly.
                If _Artikel.Menge > 0 Then
                    getPricemenge = _Artikel.Menge
                Else
                    getPricemenge = 1
                End If

                Dim getPriceAntwort As String = ArtikelPreiswebservice.getPrice(BELSARO24Username, BELSARO24Userpass, _Artikel.BELSAROArtikelnummer, getPricemenge)
                ' Malformed XML throws during XElement.Load, and the function then returns
                ' Nothing.
                Dim AntwortPreisverfuegXMLdokument As XElement = XElement.Load(XmlReader.Create(New StringReader(getPriceAntwort)))

                If AntwortPreisverfuegXMLdokument.HasElements Then
                    ' Only the first result element decides the outcome. If its article attribute,
                    ' with spaces removed, equals the requested number, the filled copy is
                    ' returned; otherwise the function returns Nothing without looking at later
                    ' results.
                    For Each davorErgebnis As XElement In AntwortPreisverfuegXMLdokument.Elements("result")

                        If _Artikel.BELSAROArtikelnummer = Replace(davorErgebnis.Attribute("article").Value, " ", "") Then
                            ' Only number, description, EAN, supplier number, unit and VPE are
                            ' passed on. Menge and any other property of the input are not copied
                            ' into the returned article by this call.
                            Dim Ausgabeartikel As New Artikel(_Artikel.BELSAROArtikelnummer, _Artikel.Bezeichnung, _Artikel.EAN, _Artikel.Lieferantenartikelnummer, _Artikel.Mengeneinheit, _Artikel.VPE)

                            Dim Hilfsmenge As String = String.Empty
                            ' An element has at most one attribute of a given name. This loop
                            ' therefore reads the value when it is present and leaves an empty
                            ' string when it is absent, with no null check needed.
                            For Each Menge As XAttribute In davorErgebnis.Attributes("amount")
                                Hilfsmenge = Menge.Value
                            Next

                            ' Numeric amounts are normalised, so "12,0" becomes 12 and is stored
                            ' as "12". Non-numeric text is stored as delivered, and a missing
                            ' attribute gives an empty string.
                            If IsNumeric(Hilfsmenge) Then
                                Ausgabeartikel.Liefermenge = Val(Replace(Hilfsmenge, ",", ".")).ToString
                            Else
                                Ausgabeartikel.Liefermenge = Hilfsmenge
                            End If

                            Dim Hilfsinfo As String = String.Empty
                            For Each iInfo As XAttribute In davorErgebnis.Attributes("info")
                                Hilfsinfo = iInfo.Value
                            Next
                            Ausgabeartikel.BELSAROInformation = Hilfsinfo
                            Dim Hilfe_preis As String = String.Empty
                            For Each foundpreis As XAttribute In davorErgebnis.Attributes("price")
                                Hilfe_preis = foundpreis.Value
                            Next
                            ' A price of exactly "0", or a non-numeric one, is recorded as 0.0
                            ' with the marker "kein Preis". A written-out zero such as "0,00"
                            ' passes this test and yields Preis 0 with the dimension text.
                            If IsNumeric(Hilfe_preis) And Hilfe_preis <> "0" Then
                                Ausgabeartikel.Preis = Val(Replace(Hilfe_preis, ",", "."))

                                Dim HilfsPreisVE As String = String.Empty
                                ' Here the readable price_dimension_txt is copied verbatim; the
                                ' list version below maps the numeric price_dimension instead.
                                For Each preisVE As XAttribute In davorErgebnis.Attributes("price_dimension_txt")
                                    HilfsPreisVE = preisVE.Value
                                Next
                                Ausgabeartikel.Preisdimension = HilfsPreisVE
                            Else
                                Ausgabeartikel.Preis = 0.0
                                Ausgabeartikel.Preisdimension = "kein Preis"
                            End If
                            Return Ausgabeartikel
                        Else
                            Return Nothing
                        End If

                    Next

                Else
                    Return Nothing
                End If


            Else
                Return Nothing
            End If
        Catch
            Return Nothing
        End Try
        ' This line is reached only when the reply has child elements but none named result, so
        ' the loop above never runs.
        Return Nothing
    End Function
    ''' <summary>
    ''' übernimmt eine Liste von Artikelnummern und gibt eine Liste von Artikelnummer Preis VPE Verfügbarkeit zurück
    ''' </summary>
    ''' <param name="_Artikel"></param>
    ''' <returns>Liste von Preisen VPE und Verfügbarkeiten zu den Artikeln</returns>
    ''' <remarks></remarks>
    Function ArtikellistePreisUndVerfuegbarkeitsAbfrage(ByVal _Artikel As List(Of Artikel)) As List(Of Artikel)
        ' Price and availability are written into the passed articles in place, and the same list
        ' is returned. On any exception a new empty list is returned instead, although items
        ' handled before the failure may already carry new values.
        Try
            Dim Anfrage As New XElement("root")
            ' XAttribute escapes its values when serialised, so the credentials need no
            ' SecurityElement.Escape here. The request holds root, one head, and one request
            ' element per article in list order.
            Anfrage.Add(New XElement("head", New XAttribute("user", BELSARO24Username), New XAttribute("password", BELSARO24Userpass)))
            For idx As Integer = 0 To _Artikel.Count - 1
                ' Menge is written with a dot as decimal separator: under a German culture 2.5
                ' prints as "2,5" and is sent as "2.5". Unlike the single-article version, a
                ' quantity of 0 is sent unchanged.
                Anfrage.Add(New XElement("request", New XAttribute("product", _Artikel.Item(idx).BELSAROArtikelnummer), New XAttribute("amount", Replace(_Artikel.Item(idx).Menge.ToString, ",", "."))))
            Next
            Dim ArtikelPreiswebservice As New ws_belsaro24_CalculatePrice.CalculatePriceService

            Try
                If My.Settings.ProxyBetriebAn Then 'Fall Proxy 
                    Dim Proxyserver As IWebProxy
                    If My.Settings.ProxyStandardUebernehmen Then
                        Proxyserver = WebRequest.DefaultWebProxy
                    Else
                        Proxyserver = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn Then
                            'entschlüsseln wird lokal gemacht
                            Dim Ergebnis As String = String.Empty
                            Try
                                Dim entschluessle As New passwordcrypt("PASSWORD_KEY_PLACEHOLDER")
                                Ergebnis = entschluessle.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                Ergebnis = String.Empty
                            End Try
                            If My.Settings.ProxyDomaen <> "" Then
                                Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis, My.Settings.ProxyDomaen)
                            Else
                                Proxyserver.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, Ergebnis)
                            End If
                        End If
                    End If
                    ArtikelPreiswebservice.Proxy = Proxyserver
                End If
            Catch
            End Try
            ' One getPriceXml call covers the whole list, instead of one getPrice call per
            ' article.
            Dim getPriceAntwort As String = ArtikelPreiswebservice.getPriceXml(Anfrage.ToString)
            Dim AntwortPreisverfuegXMLdokument As XElement = XElement.Load(XmlReader.Create(New StringReader(getPriceAntwort)))

            If AntwortPreisverfuegXMLdokument.HasElements Then
                ' For each input article, the results are scanned until the first one whose
                ' article attribute, with spaces removed, matches, and Exit For then ends that
                ' inner scan. Articles without a matching result keep their previous values.
                ' Duplicate entries in the input each receive the same first matching result. The
                ' work grows with the number of articles times the number of results.
                For idx As Integer = 0 To _Artikel.Count - 1
                    For Each davorErgebnis As XElement In AntwortPreisverfuegXMLdokument.Elements("result")
                        If _Artikel.Item(idx).BELSAROArtikelnummer = Replace(davorErgebnis.Attribute("article").Value, " ", "") Then
                            Dim Hilfsmenge As String = String.Empty
                            For Each Menge As XAttribute In davorErgebnis.Attributes("amount")
                                Hilfsmenge = Menge.Value
                            Next

                            If IsNumeric(Hilfsmenge) Then
                                _Artikel.Item(idx).Liefermenge = Val(Replace(Hilfsmenge, ",", ".")).ToString
                            Else
                                _Artikel.Item(idx).Liefermenge = Hilfsmenge
                            End If

                            ' For a matched article, Liefermenge and BELSAROInformation are always
                            ' overwritten. When the reply lacks those attributes, they become
                            ' empty strings.
                            Dim Hilfsinfo As String = String.Empty
                            For Each iInfo As XAttribute In davorErgebnis.Attributes("info")
                                Hilfsinfo = iInfo.Value
                            Next
                            _Artikel.Item(idx).BELSAROInformation = Hilfsinfo
                            Dim Hilfe_preis As String = String.Empty
                            For Each foundpreis As XAttribute In davorErgebnis.Attributes("price")
                                Hilfe_preis = foundpreis.Value
                            Next
                            If IsNumeric(Hilfe_preis) And Hilfe_preis <> "0" Then
                                _Artikel.Item(idx).Preis = Val(Replace(Hilfe_preis, ",", "."))

                                Dim HilfsPreisVE As String = String.Empty
                                For Each preisVE As XAttribute In davorErgebnis.Attributes("price_dimension")
                                    ' price_dimension is a power-of-ten code: "0" gives "1", "2"
                                    ' gives "100", and so on up to "5", which gives "100000". Any
                                    ' other code leaves the dimension empty.
                                    Select Case preisVE.Value
                                        Case "0"
                                            HilfsPreisVE = "1"
                                        Case "1"
                                            HilfsPreisVE = "10"
                                        Case "2"
                                            HilfsPreisVE = "100"
                                        Case "3"
                                            HilfsPreisVE = "1000"
                                        Case "4"
                                            HilfsPreisVE = "10000"
                                        Case "5"
                                            HilfsPreisVE = "100000"
                                    End Select
                                Next
                                _Artikel.Item(idx).Preisdimension = HilfsPreisVE
                            Else
                                _Artikel.Item(idx).Preis = 0.0
                                _Artikel.Item(idx).Preisdimension = "kein Preis"
                            End If
                            Exit For
                        End If
                    Next

                Next
            End If
            Return _Artikel
        Catch ex As Exception
            Return New List(Of Artikel)
        End Try

    End Function

#Region "Artikelbild"
    ''' <summary>
    ''' The function builds the thumbnail URL for the current country and downloads it into the
    ''' customer's temporary image folder, named after the article number, then returns the local
    ''' path. If the download fails, including with the empty URL used for unlisted countries, a
    ''' small placeholder image is drawn and saved to the same path, so a failed download still
    ''' yields a file path.
    ''' </summary>
    Function BELSAROOnlineVorschauArtikelbilderDownload(ByVal Artikelnummer As String) As String
        Dim LokalerPfad As String = String.Empty

        ' The three Deutschland variants share one URL pattern under Belsaro24RootUrl, with a THU
        ' prefix before the number. Italien strips dots and slashes just as the Italian lookup
        ' does. Any other country value leaves the URL empty.
        Select Case LaenderModul.LaenderKennzeichen

            Case "Deutschland"
                LokalerPfad = My.Settings.Belsaro24RootUrl & "/vbhpictures/THU/THU" & Artikelnummer & ".jpg"
            Case "DeutschlandThemenShopMontage"
                LokalerPfad = My.Settings.Belsaro24RootUrl & "/vbhpictures/THU/THU" & Artikelnummer & ".jpg"
            Case "DeutschlandIntern"
                LokalerPfad = My.Settings.Belsaro24RootUrl & "/vbhpictures/THU/THU" & Artikelnummer & ".jpg"
            Case "BelgienSylevio"
                LokalerPfad = "http://images.example/public/pics/belgien/site1/thu/" & Artikelnummer & ".jpg"
            Case "Belgien"
                LokalerPfad = "http://images.example/public/pics/belgien/site2/thu/" & Artikelnummer & ".jpg"
            Case "Niederlande"
                LokalerPfad = "http://images.example/public/pics/niederlande/thu/" & Artikelnummer & ".jpg"
            Case "Italien"
                LokalerPfad = "http://images.example/public/pics/italien/thu/" & Replace(Replace(Artikelnummer, ".", ""), "/", "") & ".jpg"
            Case Else
                LokalerPfad = String.Empty

        End Select

        'Name des Bildes
        Dim Auftragsbildordnerpfad As String = My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBilder & My.Settings.OrdnerTempBilder
        ' The file name is appended to this path with no separator, so any separator needed has to
        ' be part of the folder settings themselves. The folder is created on first use.
        Dim Bilddirectory As New DirectoryInfo(Auftragsbildordnerpfad)
        If Bilddirectory.Exists = False Then
            Bilddirectory.Create()
        End If
        Dim LokaldestinationPfad As String = Auftragsbildordnerpfad & Artikelnummer & ".jpg"
        Dim Destinationdatei As New FileInfo(LokaldestinationPfad)
        ' DownloadFile without an overwrite flag throws when the target already exists, so the old
        ' copy is removed first. A stale image is therefore never returned: either the new
        ' download or the placeholder takes its place.
        If Destinationdatei.Exists Then
            Destinationdatei.Delete()
        End If
        Try

            ' An empty or unreachable URL, or an HTTP error reply, makes DownloadFile throw, and
            ' each of these leads to the placeholder.
            My.Computer.Network.DownloadFile(LokalerPfad, LokaldestinationPfad)
            ' FullName is the path fixed when the FileInfo was created, so it is valid even though
            ' the file appeared only afterwards.
            Return Destinationdatei.FullName
        Catch
            'Bild generieren im laufenden Betrieb
            Dim Ersatzbild As New Bitmap(52, 20)
            Dim Paintebene As Graphics = Graphics.FromImage(Ersatzbild)
            Dim Pinsel As New Font("arial", 9)
            Select Case My.Settings.EingestellteSprache
                Case "deutsch"
                    Paintebene.DrawString("kein Bild", Pinsel, Brushes.Black, 1, 2)
                Case "france"
                    Paintebene.DrawString("Pas d’image", New Font("arial", 7), Brushes.Black, 1, 2)
                Case Else
                    Paintebene.DrawString("no pic", Pinsel, Brushes.Black, 1, 2)
            End Select

            Paintebene.Dispose()
            'Datei speichern mit Hilfsnamenerweiterung

            Ersatzbild.Save(Destinationdatei.FullName)
            Return Destinationdatei.FullName
        End Try
    End Function
    ''' <summary>
    ''' The whole thumbnail file, whether downloaded or placeholder, is read into memory. Unlike
    ''' ArtikelbildAlsByteArry, this leaves the file in place. Any failure, including one from the
    ''' folder or file handling in the download function, returns Nothing.
    ''' </summary>
    Function VorschaubildAlsByteArry(ByVal BELSAROArtikelnummer As String) As Byte()
        Try
            Dim Dateistrom As System.IO.Stream = New System.IO.FileStream(BELSAROOnlineVorschauArtikelbilderDownload(BELSAROArtikelnummer), System.IO.FileMode.Open, System.IO.FileAccess.Read)
            ' The array is declared with upper bound Length - 1, so it holds exactly Length bytes:
            ' a 2048-byte file gives indices 0 to 2047.
            Dim ByteArry(CType(Dateistrom.Length - 1, Integer)) As Byte
            Dateistrom.Read(ByteArry, 0, CType(Dateistrom.Length, Integer))
            Dateistrom.Close()
            Return ByteArry
        Catch
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same as BELSAROOnlineVorschauArtikelbilderDownload, but for any URL, with a name from the
    ''' current time down to milliseconds. Two calls within the same millisecond share a name, and
    ''' the later one deletes the earlier file.
    ''' </summary>
    Function ArtikelbilderDownload(ByVal BilderURL As String) As String
        'Name des Bildes
        Dim Auftragsbildordnerpfad As String = My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBilder & My.Settings.OrdnerTempBilder
        Dim Bilddirectory As New DirectoryInfo(Auftragsbildordnerpfad)
        If Bilddirectory.Exists = False Then
            Bilddirectory.Create()
        End If
        Dim LokaldestinationPfad As String = Auftragsbildordnerpfad & Now.ToString("yyyyMMddhhmmssfff") & ".jpg"
        Dim Destinationdatei As New FileInfo(LokaldestinationPfad)
        If Destinationdatei.Exists Then
            Destinationdatei.Delete()
        End If
        Try

            My.Computer.Network.DownloadFile(BilderURL, LokaldestinationPfad)
            Return Destinationdatei.FullName
        Catch
            'Bild generieren im laufenden Betrieb
            Dim Ersatzbild As New Bitmap(52, 20)
            Dim Paintebene As Graphics = Graphics.FromImage(Ersatzbild)
            Dim Pinsel As New Font("arial", 9)
            Select Case My.Settings.EingestellteSprache
                Case "deutsch"
                    Paintebene.DrawString("kein Bild", Pinsel, Brushes.Black, 1, 2)
                Case "france"
                    Paintebene.DrawString("Pas d’image", New Font("arial", 7), Brushes.Black, 1, 2)
                Case Else
                    Paintebene.DrawString("no pic", Pinsel, Brushes.Black, 1, 2)
            End Select

            Paintebene.Dispose()
            'Datei speichern mit Hilfsnamenerweiterung

            Ersatzbild.Save(Destinationdatei.FullName)
            Return Destinationdatei.FullName
        End Try
    End Function
    ''' <summary>
    ''' The image is downloaded into a timestamped file, read into memory and then deleted. A failed
    ''' delete is ignored, and any other failure returns Nothing.
    ''' </summary>
    Function ArtikelbildAlsByteArry(ByVal BildURL As String) As Byte()
        Try
            Dim Bilddatenpfad As String = ArtikelbilderDownload(BildURL)

            Dim Dateistrom As System.IO.Stream = New System.IO.FileStream(Bilddatenpfad, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim ByteArry(CType(Dateistrom.Length - 1, Integer)) As Byte
            Dateistrom.Read(ByteArry, 0, CType(Dateistrom.Length, Integer))
            Dateistrom.Close()
            ' The bytes are already in memory, so a locked or vanished file here must not discard
            ' a successful read.
            Try
                'Bild löschen
                System.IO.File.Delete(Bilddatenpfad)
            Catch
            End Try

            Return ByteArry
        Catch
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Null input makes the MemoryStream constructor throw, which the outer Catch turns into
    ''' Nothing. Bytes that are not an image fail in Image.FromStream and also give Nothing.
    ''' </summary>
    Function VorschaubildVonBytesZuBild(ByVal bilddaten As Byte()) As Image

        Try
            ' The stream is not closed, because an Image created by FromStream needs its source
            ' stream for as long as the image exists.
            Dim byteArray As MemoryStream = New MemoryStream(bilddaten)
            Try
                Return Image.FromStream(byteArray)
            Catch ex As Exception

                Return Nothing
            End Try
        Catch
            Return Nothing
        End Try

    End Function
#End Region
End Module
