' Shared state and helpers for an article ordering client: it checks web-service logins, downloads
' assortments into per-customer XML files, turns those files into catalog files, caches delivery
' addresses and unit names, reads and writes local settings, fetches article images and writes
' orders in several XML and CSV export formats. The public fields BELSAROKundennummer,
' BELSARO24Username and BELSARO24Userpass are set outside these methods and read by many of them,
' for folder paths and for request headers. Downloads must come before reads: assortment files
' feed the catalog builders, and KostenstellenLaden and MengeneinheitenLaden write the files that
' KostenstellenAuflisten and MengeneinheitAuslesenLangbezeichnung parse. Most methods catch their
' exceptions and fall back to False, an empty value or an untouched file instead of reporting the
' error.
Imports System.IO
Imports System.Xml
Imports System.Text
Imports System.Net

Module common

    Public Const OrderstatusOpenOrder As String = "Bestellt"
    Public Const OrderstatusBackOrder As String = "Teilgeliefert"
    Public Const OrderstatusFinishOrder As String = "Abgeschlossen"

    ''' <summary>
    ''' Session values for the active customer. Per-customer folders are built as OrdnerStamm &amp;
    ''' "\" &amp; BELSAROKundennummer &amp; a folder setting, with no separator added before the
    ''' setting, so an empty customer number puts those folders directly below OrdnerStamm. The two
    ''' BELSARO24 values are placed into the XML headers of the assortment and delivery-address
    ''' requests.
    ''' </summary>
    Public BELSAROKundennummer As String = String.Empty
    Public BELSARODepartment As String = String.Empty
    Public BELSARO24Username As String = String.Empty
    Public BELSARO24Userpass As String = String.Empty
    Public FirmenlogoPfad As String = String.Empty
    Public KundennameAusKundenzugang As String = String.Empty

    ''' <summary>
    ''' Relative name only; ProgrammeinstellungenAusDateiLaden, AbfrageObPreisabfrageErlaubt and
    ''' AbfrageObNochWeiterBELSARO24ZugangsdatenMoeglichsind resolve it against the folder of the
    ''' running executable, not against OrdnerStamm.
    ''' </summary>
    Public ProgrammeinstellungsDateiName As String = "easyScanSettings.xml"

    ''' <summary>
    ''' Returns True only when the service reply contains at least one row element whose status
    ''' attribute is "OK"; any other reply, an empty reply or any exception gives False. The result
    ''' is assigned through the function name, so the last assignment before leaving decides.
    ''' </summary>
    Public Function belsaro24UserdatenPruefen(ByVal username As String, ByVal userpass As String) As Boolean
        belsaro24UserdatenPruefen = False
        Try
            ' A fresh service object is built on every call, so proxy and credential settings are
            ' read again each time and changes take effect on the next check.
            Dim myService As ws_belsaro24LogInCheck.LogincheckService = New ws_belsaro24LogInCheck.LogincheckService
            Try
                'ProxyEinstellungenSetzen
                If My.Settings.ProxyBetriebAn = True Then
                    Dim webproxy1 As IWebProxy
                    If My.Settings.ProxyStandardUebernehmen = True Then
                        ' In this branch the proxy user, password and domain settings are not
                        ' applied at all.
                        webproxy1 = System.Net.WebRequest.DefaultWebProxy()
                    Else
                        ' Address and port come straight from settings; a malformed address makes
                        ' the constructor throw, which the surrounding Catch turns into a request
                        ' without this proxy.
                        webproxy1 = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn = True Then
                            Dim EntschluesseltesPasswort As String = String.Empty
                            Try
                                ' The proxy password is kept encrypted in settings and decrypted
                                ' for each request; if decryption throws, an empty password is
                                ' used and the request still goes out with the user name.
                                Dim UmgekehrtesKennwort As New passwordcrypt("PASSWORD-CRYPT-KEY")
                                EntschluesseltesPasswort = UmgekehrtesKennwort.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                EntschluesseltesPasswort = String.Empty
                            End Try
                            ' The three-argument NetworkCredential is used only for a non-empty
                            ' domain; otherwise user and password alone are sent.
                            If My.Settings.ProxyDomaen <> "" Then
                                webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort, My.Settings.ProxyDomaen)
                            Else
                                webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort)
                            End If
                        End If
                    End If
                    myService.Proxy = webproxy1
                End If
            Catch ex As Exception

            End Try
            Dim result_assortmentstructure As String = String.Empty
            ' User and password are escaped with SecurityElement.Escape before being placed in the
            ' attributes, so a password such as a"b&c is sent as a&quot;b&amp;c and the request
            ' stays well-formed XML.
            result_assortmentstructure = myService.loginSuccessful("<root><head user=" & Chr(34) & System.Security.SecurityElement.Escape(username) & Chr(34) & " password=" & Chr(34) & System.Security.SecurityElement.Escape(userpass) & Chr(34) & " /></root>")

            ' The reply is scanned as a stream and only start elements are looked at, so a row
            ' element is found at any nesting depth, and rows without a status attribute leave the
            ' result unchanged.
            Dim stringreader1 As New System.IO.StringReader(result_assortmentstructure)
            Dim reader1 As New Xml.XmlTextReader(stringreader1)
            While reader1.Read()
                Select Case reader1.NodeType
                    Case Xml.XmlNodeType.Element ' The node is an element.
                        Select Case reader1.Name

                            Case "row"
                                ' Once any row reports OK the result stays True, even if later
                                ' rows report something else.
                                If reader1.GetAttribute("status") = "OK" Then belsaro24UserdatenPruefen = True

                        End Select
                End Select
            End While
        Catch
            ' The bare Catch also covers XML errors that occur after an OK row was already seen,
            ' so a reply that breaks off mid-document returns False.
            belsaro24UserdatenPruefen = False
        End Try
    End Function

    ''' <summary>
    ''' Full reload for the current customer. It fetches the assortment list, empties the
    ''' assortment folder, then writes one "&lt;number&gt;.xml" per assortment. Catalogs are not
    ''' rebuilt here.
    ''' </summary>
    Public Sub sortimenteLadenvbh24()

        Try


            'Get assortment list for assortmentoverview
            Dim myService As ws_belsaro24_Assortment.AssortmentService = New ws_belsaro24_Assortment.AssortmentService
            ' Same proxy setup as in belsaro24UserdatenPruefen.
            Try
                'ProxyEinstellungenSetzen
                If My.Settings.ProxyBetriebAn = True Then
                    Dim webproxy1 As IWebProxy
                    If My.Settings.ProxyStandardUebernehmen = True Then
                        webproxy1 = System.Net.WebRequest.DefaultWebProxy()
                    Else
                        webproxy1 = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn = True Then
                            Dim EntschluesseltesPasswort As String = String.Empty
                            Try
                                Dim UmgekehrtesKennwort As New passwordcrypt("PASSWORD-CRYPT-KEY")
                                EntschluesseltesPasswort = UmgekehrtesKennwort.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                EntschluesseltesPasswort = String.Empty
                            End Try
                            If My.Settings.ProxyDomaen <> "" Then
                                webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort, My.Settings.ProxyDomaen)
                            Else
                                webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort)
                            End If
                        End If
                    End If
                    myService.Proxy = webproxy1
                End If
            Catch ex As Exception

            End Try
            ' Empty type and assortmentid form the request whose reply is parsed below for result
            ' elements carrying assortmentid and assortmentname.
            Dim strinput As String = String.Empty
            strinput = "<root>" & _
                                "<head user=" & Chr(34) & BELSARO24Username & Chr(34) & " " & _
                                "password=" & Chr(34) & BELSARO24Userpass & Chr(34) & " " & _
                                "type=" & Chr(34) & "" & Chr(34) & " " & _
                                "assortmentid=" & Chr(34) & "" & Chr(34) & "/></root>"

            Dim result_assortmentstructure As String
            ' The list request sits only inside the outer Try, so a network or service failure
            ' ends the method here and the assortment folder stays as it was.
            result_assortmentstructure = myService.assortmentRequestXml(strinput)

            Dim stringreader1 As New System.IO.StringReader(result_assortmentstructure)
            Dim reader1 As New Xml.XmlTextReader(stringreader1)
            ' Collects one entry per result element; in this method the third constructor argument
            ' is always an empty string.
            Dim sortimentliste As New List(Of Sortimentenauflistung)


            While reader1.Read()
                Select Case reader1.NodeType
                    Case Xml.XmlNodeType.Element ' The node is an element.
                        Select Case reader1.Name


                            Case "result"
                                ' ToString on a missing attribute throws, and the outer Catch then
                                ' ends the whole method before the folder is emptied.
                                sortimentliste.Add(New Sortimentenauflistung(reader1.GetAttribute("assortmentid").ToString, _
                                                                             reader1.GetAttribute("assortmentname").ToString, _
                                                                             ""))
                        End Select
                End Select

            End While

            ' Every file in the customer's assortment folder is deleted once the assortment list
            ' has been read. A missing folder makes GetFiles throw, and this step is skipped.
            Dim AssortmentDir As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSortimente)
            Try
                Dim AssortmentFiles() As FileInfo = AssortmentDir.GetFiles()
                For Each file As FileInfo In AssortmentFiles

                    file.Delete()
                Next
            Catch

            End Try

            ' Each assortment is downloaded in its own Try, so a failure skips only that
            ' assortment and the loop continues. The folder is checked again here because the
            ' earlier delete step may have run against a folder that did not exist yet.
            For i = 0 To sortimentliste.Count - 1
                Try
                    Dim Sortimentsordner As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSortimente)
                    If Sortimentsordner.Exists = False Then
                        Sortimentsordner.Create()
                    End If
                    ' PfadImOrdner keeps the file inside the assortment folder; an assortment
                    ' number such as ..\x would resolve outside it, throw, and skip just that
                    ' assortment through the loop's Catch.
                    Dim Sortimentsdatei As New FileInfo(PfadImOrdner(Sortimentsordner.FullName, sortimentliste(i).Sortimentsnummer & ".xml"))
                    ' The old file is removed before the download, so when the request below
                    ' fails, this assortment is left with no file at all.
                    If Sortimentsdatei.Exists = True Then Sortimentsdatei.Delete()

                    strinput = "<root>" & _
                                    "<head user=" & Chr(34) & BELSARO24Username & Chr(34) & " " & _
                                    "password=" & Chr(34) & BELSARO24Userpass & Chr(34) & " " & _
                                    "type=" & Chr(34) & "" & Chr(34) & " " & _
                                    "assortmentid=" & Chr(34) & sortimentliste(i).Sortimentsnummer & Chr(34) & "/></root>"
                    Dim Sortimentsinhalt As String = myService.assortmentRequestXml(strinput)
                    Dim sw_Sortimentsdatei As New System.IO.StreamWriter(Sortimentsdatei.FullName, False, System.Text.Encoding.UTF8)
                    ' The file is assembled as text: an assortment element holding the number, the
                    ' name and today's date in the current culture's short date format, then the
                    ' raw service reply and the closing tag. In the name every & becomes "u." so
                    ' the hand-built markup stays parseable, for example "Tür & Tor" is stored as
                    ' "Tür u. Tor"; the number is written unchanged.
                    sw_Sortimentsdatei.Write("<assortment>" & _
                                             "<assortmentNumber>" & sortimentliste(i).Sortimentsnummer & "</assortmentNumber>" & _
                                             "<assortmentName>" & Replace(sortimentliste(i).Name, "&", "u.") & "</assortmentName>" & _
                                             "<lastUpdate>" & Now.ToShortDateString & "</lastUpdate>")
                    ' The reply is copied unchanged; SortimentAuslesenInArtikelliste later looks
                    ' for assortment/root/result, so articles are found only when the reply's top
                    ' element is root.
                    sw_Sortimentsdatei.Write(New System.IO.StringReader(Sortimentsinhalt).ReadToEnd)
                    sw_Sortimentsdatei.Write("</assortment>")
                    ' Dispose flushes and closes the file; it is reached only when all three
                    ' writes succeed.
                    sw_Sortimentsdatei.Dispose()

                Catch ex As Exception

                End Try


            Next




        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Incremental refresh for the customer number passed in. It downloads only assortments that
    ''' are new, unreadable or older locally than on the server, rebuilds the catalog of each
    ''' downloaded one, and then deletes assortment and catalog files whose number the server no
    ''' longer lists. Folder paths use the parameter, while request credentials still come from the
    ''' module fields. The list request and its parsing have no Try of their own, so their
    ''' exceptions reach the caller.
    ''' </summary>
    Public Sub sortimenteLadenvbh24(ByVal BELSARO_Kundennummer As String)
        ' Keep list for the cleanup at the end; a number is added before any file work, so an
        ' assortment whose download fails keeps its existing file and catalog.
        Dim sortimenteninliste As New List(Of String)

        'Get assortment list for assortmentoverview
        Dim myService As ws_belsaro24_Assortment.AssortmentService = New ws_belsaro24_Assortment.AssortmentService
        ' Same proxy setup as in belsaro24UserdatenPruefen.
        Try
            'ProxyEinstellungenSetzen
            If My.Settings.ProxyBetriebAn = True Then
                Dim webproxy1 As IWebProxy
                If My.Settings.ProxyStandardUebernehmen = True Then
                    webproxy1 = System.Net.WebRequest.DefaultWebProxy()
                Else
                    webproxy1 = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                    If My.Settings.ProxyBenutzerdatenAn = True Then
                        Dim EntschluesseltesPasswort As String = String.Empty
                        Try
                            Dim UmgekehrtesKennwort As New passwordcrypt("PASSWORD-CRYPT-KEY")
                            EntschluesseltesPasswort = UmgekehrtesKennwort.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            EntschluesseltesPasswort = String.Empty
                        End Try
                        If My.Settings.ProxyDomaen <> "" Then
                            webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort, My.Settings.ProxyDomaen)
                        Else
                            webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort)
                        End If
                    End If
                End If
                myService.Proxy = webproxy1
            End If
        Catch ex As Exception

        End Try
        Dim strinput As String = String.Empty
        strinput = "<root>" & _
                        "<head user=" & Chr(34) & System.Security.SecurityElement.Escape(BELSARO24Username) & Chr(34) & " " & _
                        "password=" & Chr(34) & System.Security.SecurityElement.Escape(BELSARO24Userpass) & Chr(34) & " " & _
                        "type=" & Chr(34) & "" & Chr(34) & " " & _
                        "assortmentid=" & Chr(34) & "" & Chr(34) & "/></root>"

        Dim result_assortmentstructure As String
        result_assortmentstructure = myService.assortmentRequestXml(strinput)

        Dim stringreader1 As New System.IO.StringReader(result_assortmentstructure)
        Dim reader1 As New Xml.XmlTextReader(stringreader1)
        Dim sortimentliste As New List(Of Sortimentenauflistung)


        While reader1.Read()
            Select Case reader1.NodeType
                Case Xml.XmlNodeType.Element ' The node is an element.
                    Select Case reader1.Name


                        Case "result"
                            ' GetAttribute yields Nothing for a missing attribute, and VB compares
                            ' Nothing as equal to an empty string, so both a missing and an empty
                            ' modificationdate_head take the fallback branch.
                            If reader1.GetAttribute("modificationdate_head") <> Nothing Then
                                sortimentliste.Add(New Sortimentenauflistung(reader1.GetAttribute("assortmentid").ToString, _
                                                                             reader1.GetAttribute("assortmentname").ToString, _
                                                                             "", "", _
                                                                             reader1.GetAttribute("modificationdate_head").ToString))
                            Else
                                ' The fallback date is turned into text under the current culture,
                                ' for example 01.01.1900 under a German culture. Because it is so
                                ' early, any parseable local lastUpdate counts as at least as new
                                ' and an existing file is kept; only files without a usable date
                                ' are fetched again.
                                sortimentliste.Add(New Sortimentenauflistung(reader1.GetAttribute("assortmentid").ToString, _
                                                                             reader1.GetAttribute("assortmentname").ToString, _
                                                                             "", "", _
                                                                             CType(New DateTime(1900, 1, 1), String)))
                            End If

                    End Select
            End Select

        End While
        ' With no result elements in the reply, both the downloads and both cleanup passes are
        ' skipped, so such a reply never removes local assortments or catalogs.
        If sortimentliste.Count >= 1 Then
            For i = 0 To sortimentliste.Count - 1
                Try
                    sortimenteninliste.Add(sortimentliste(i).Sortimentsnummer)
                    Dim Sortimentsordner As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSARO_Kundennummer & My.Settings.OrdnerSortimente)
                    If Sortimentsordner.Exists = False Then
                        Sortimentsordner.Create()
                    End If
                    Dim Sortimentsdatei As New FileInfo(PfadImOrdner(Sortimentsordner.FullName, sortimentliste(i).Sortimentsnummer & ".xml"))
                    ' Downloading is the default: a missing file, a file that fails to load, a
                    ' missing assortment or lastUpdate element, or a date IsDate rejects all leave
                    ' this True.
                    Dim Aktualisieren As Boolean = True
                    If Sortimentsdatei.Exists = True Then
                        Try
                            Dim datum_lokal As String = String.Empty
                            ' An element missing from the local file gives Nothing here, and the
                            ' following member access throws into the empty Catch, which keeps the
                            ' decision to download.
                            Dim xmlDocument As XDocument = XDocument.Load(Sortimentsdatei.FullName)
                            Dim elem1 As XElement = xmlDocument.Element("assortment")
                            If elem1.HasElements Then
                                Dim xElem As XElement = elem1.Element("lastUpdate")
                                If Not xElem.IsEmpty Then
                                    datum_lokal = xElem.Value()
                                End If
                            End If
                            ' Both dates go through IsDate and CDate under the current culture.
                            ' Example: local "01.03.2020" against server "05.03.2020" reloads the
                            ' file, which is overwritten only once the download has arrived; equal
                            ' dates keep it.
                            If IsDate(datum_lokal) AndAlso IsDate(sortimentliste(i).LetzteAktualisierung) Then
                                If CDate(datum_lokal) >= CDate(sortimentliste(i).LetzteAktualisierung) Then
                                    Aktualisieren = False
                                End If
                            End If
                        Catch

                        End Try
                    End If

                    If Aktualisieren = True Then
                        strinput = "<root>" & _
                                        "<head user=" & Chr(34) & System.Security.SecurityElement.Escape(BELSARO24Username) & Chr(34) & " " & _
                                        "password=" & Chr(34) & System.Security.SecurityElement.Escape(BELSARO24Userpass) & Chr(34) & " " & _
                                        "type=" & Chr(34) & "" & Chr(34) & " " & _
                                        "assortmentid=" & Chr(34) & sortimentliste(i).Sortimentsnummer & Chr(34) & "/></root>"
                        Dim Sortimentsinhalt As String = myService.assortmentRequestXml(strinput)
                        ' Unlike the full reload, lastUpdate is written as the server's
                        ' modification date, so the next run compares two server dates rather than
                        ' a server date against a download day.
                        Dim sw_Sortimentsdatei As New System.IO.StreamWriter(Sortimentsdatei.FullName, False, System.Text.Encoding.UTF8)
                        sw_Sortimentsdatei.Write("<assortment>" & _
                                                 "<assortmentNumber>" & sortimentliste(i).Sortimentsnummer & "</assortmentNumber>" & _
                                                 "<assortmentName>" & Replace(sortimentliste(i).Name, "&", "u.") & "</assortmentName>" & _
                                                 "<lastUpdate>" & sortimentliste(i).LetzteAktualisierung & "</lastUpdate>")
                        sw_Sortimentsdatei.Write(New System.IO.StringReader(Sortimentsinhalt).ReadToEnd)
                        sw_Sortimentsdatei.Write("</assortment>")
                        sw_Sortimentsdatei.Dispose()

                        ' The catalog is rebuilt only for assortments that were downloaded;
                        ' unchanged assortments keep their existing catalog file.
                        KatalogeErstellenAusDatei(Sortimentsdatei.FullName, BELSARO_Kundennummer)

                    End If

                Catch ex As Exception

                End Try


            Next

            'Jetzt noch nicht existierende Sortimente löschen
            Try
                Dim Sortimentsordner As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSARO_Kundennummer & My.Settings.OrdnerSortimente)
                ' Each file's name without its extension is matched against the keep list, for
                ' example 4711.xml against 4711; a file with no matching number is deleted, and a
                ' failed delete skips only that file.
                For Each sortimentsdatei In Sortimentsordner.GetFiles
                    Dim sortimentsnummerImDateiname As String = Replace(sortimentsdatei.Name, sortimentsdatei.Extension, "")
                    Dim LoeschenFreigegeben As Boolean = True
                    For i = 0 To sortimenteninliste.Count - 1
                        If sortimenteninliste(i) = sortimentsnummerImDateiname Then
                            LoeschenFreigegeben = False
                            Exit For
                        End If
                    Next
                    Try
                        If LoeschenFreigegeben = True Then sortimentsdatei.Delete()
                    Catch

                    End Try

                Next
            Catch

            End Try


            'Jetzt noch nicht existierende KatalogeLoeschen
            Try
                Dim KatalogeOrdner As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSARO_Kundennummer & My.Settings.OrdnerKataloge)
                For Each KatalogDatei In KatalogeOrdner.GetFiles
                    Dim sortimentsnummerImDateiname As String = Replace(KatalogDatei.Name, KatalogDatei.Extension, "")
                    ' Catalog files are named number - name.xml, so the text before the first " -
                    ' " is taken as the number, for example "4711 - Schrauben.xml" gives 4711. A
                    ' file named without that number prefix, such as the ones KatalogeErstellen
                    ' writes, usually finds no match and is deleted here.
                    Dim HeaderArray As String() = Split(sortimentsnummerImDateiname, " - ")
                    If HeaderArray.Length > 0 Then
                        sortimentsnummerImDateiname = HeaderArray(0).Trim
                    End If
                    Dim LoeschenFreigegeben As Boolean = True
                    For i = 0 To sortimenteninliste.Count - 1
                        If sortimenteninliste(i) = sortimentsnummerImDateiname Then
                            LoeschenFreigegeben = False
                            Exit For
                        End If
                    Next
                    Try
                        If LoeschenFreigegeben = True Then KatalogDatei.Delete()
                    Catch

                    End Try

                Next
            Catch

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Same reload as the parameterless sortimenteLadenvbh24, except that the assortment folder is
    ''' emptied before the list is requested, so a failed list request leaves the customer with no
    ''' assortment files at all. Like that method, it writes today's date as lastUpdate and builds
    ''' no catalogs.
    ''' </summary>
    Public Sub sortimenteLadenvbh24Neu()

        Try
            Dim AssortmentDir As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSortimente)
            Try
                Dim AssortmentFiles() As FileInfo = AssortmentDir.GetFiles()
                For Each file As FileInfo In AssortmentFiles

                    file.Delete()
                Next
            Catch

            End Try


            'Get assortment list for assortmentoverview
            Dim myService As ws_belsaro24_Assortment.AssortmentService = New ws_belsaro24_Assortment.AssortmentService
            ' Same proxy setup as in belsaro24UserdatenPruefen.
            Try
                'ProxyEinstellungenSetzen
                If My.Settings.ProxyBetriebAn = True Then
                    Dim webproxy1 As IWebProxy
                    If My.Settings.ProxyStandardUebernehmen = True Then
                        webproxy1 = System.Net.WebRequest.DefaultWebProxy()
                    Else
                        webproxy1 = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn = True Then
                            Dim EntschluesseltesPasswort As String = String.Empty
                            Try
                                Dim UmgekehrtesKennwort As New passwordcrypt("PASSWORD-CRYPT-KEY")
                                EntschluesseltesPasswort = UmgekehrtesKennwort.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                EntschluesseltesPasswort = String.Empty
                            End Try
                            If My.Settings.ProxyDomaen <> "" Then
                                webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort, My.Settings.ProxyDomaen)
                            Else
                                webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort)
                            End If
                        End If
                    End If
                    myService.Proxy = webproxy1
                End If
            Catch ex As Exception

            End Try
            Dim strinput As String = String.Empty
            strinput = "<root>" & _
                            "<head user=" & Chr(34) & BELSARO24Username & Chr(34) & " " & _
                            "password=" & Chr(34) & BELSARO24Userpass & Chr(34) & " " & _
                            "type=" & Chr(34) & "" & Chr(34) & " " & _
                            "assortmentid=" & Chr(34) & "" & Chr(34) & "/></root>"

            Dim result_assortmentstructure As String
            result_assortmentstructure = myService.assortmentRequestXml(strinput)

            Dim stringreader1 As New System.IO.StringReader(result_assortmentstructure)
            Dim reader1 As New Xml.XmlTextReader(stringreader1)
            Dim sortimentliste As New List(Of Sortimentenauflistung)


            While reader1.Read()
                Select Case reader1.NodeType
                    Case Xml.XmlNodeType.Element ' The node is an element.
                        Select Case reader1.Name


                            Case "result"
                                sortimentliste.Add(New Sortimentenauflistung(reader1.GetAttribute("assortmentid").ToString, _
                                                                             reader1.GetAttribute("assortmentname").ToString, _
                                                                             ""))
                        End Select
                End Select

            End While

            ' Per-assortment loop as in the parameterless reload: each assortment has its own Try,
            ' and its file is deleted before the download is attempted.
            For i = 0 To sortimentliste.Count - 1
                Try
                    Dim Sortimentsordner As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSortimente)
                    If Sortimentsordner.Exists = False Then
                        Sortimentsordner.Create()
                    End If
                    Dim Sortimentsdatei As New FileInfo(PfadImOrdner(Sortimentsordner.FullName, sortimentliste(i).Sortimentsnummer & ".xml"))
                    If Sortimentsdatei.Exists = True Then Sortimentsdatei.Delete()

                    strinput = "<root>" & _
                                    "<head user=" & Chr(34) & BELSARO24Username & Chr(34) & " " & _
                                    "password=" & Chr(34) & BELSARO24Userpass & Chr(34) & " " & _
                                    "type=" & Chr(34) & "" & Chr(34) & " " & _
                                    "assortmentid=" & Chr(34) & sortimentliste(i).Sortimentsnummer & Chr(34) & "/></root>"
                    Dim Sortimentsinhalt As String = myService.assortmentRequestXml(strinput)
                    Dim sw_Sortimentsdatei As New System.IO.StreamWriter(Sortimentsdatei.FullName, False, System.Text.Encoding.UTF8)
                    sw_Sortimentsdatei.Write("<assortment>" & _
                                             "<assortmentNumber>" & sortimentliste(i).Sortimentsnummer & "</assortmentNumber>" & _
                                             "<assortmentName>" & Replace(sortimentliste(i).Name, "&", "u.") & "</assortmentName>" & _
                                             "<lastUpdate>" & Now.ToShortDateString & "</lastUpdate>")
                    sw_Sortimentsdatei.Write(New System.IO.StringReader(Sortimentsinhalt).ReadToEnd)
                    sw_Sortimentsdatei.Write("</assortment>")
                    sw_Sortimentsdatei.Dispose()

                Catch ex As Exception

                End Try


            Next




        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds every catalog of the current customer. The catalog folder is emptied, then each
    ''' file in the assortment folder (CatalogDir points there) becomes one catalog file named after
    ''' its assortmentName, without a number prefix and without the character cleanup
    ''' KatalogeErstellenAusDatei applies. Only failures outside the inner Try blocks reach the
    ''' MsgBox.
    ''' </summary>
    Public Sub KatalogeErstellen()
        Try


            Dim KatalogeDir As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerKataloge)
            Dim CatalogDir As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSortimente)

            ' The folder is created if missing and then emptied; a file that cannot be deleted
            ' ends the emptying early, but the rebuild below still runs.
            If KatalogeDir.Exists = False Then KatalogeDir.Create()
            Try
                Dim AssortmentFiles() As FileInfo = KatalogeDir.GetFiles()
                For Each file As FileInfo In AssortmentFiles
                    file.Delete()
                Next
            Catch

            End Try

            Try
                Dim AssortmentFiles() As FileInfo = CatalogDir.GetFiles()
                For Each file As FileInfo In AssortmentFiles
                    ' The Try around this loop also covers reading, so one assortment file that
                    ' fails to load stops the rebuild of every file after it; only the naming and
                    ' writing step below has its own Try.
                    Dim listearikel As List(Of Artikel) = SortimentAuslesenInArtikelliste(file.FullName)
                    Dim neuerKatalog As New dsLorvinixDB
                    For Each Artikel1 As Artikel In listearikel
                        ' Arguments are positional and follow the dataset's generated
                        ' AddArtikelRow order: Bezeichnung fills two consecutive columns, an empty
                        ' string the next, and the preview image is fetched as bytes for each
                        ' article.
                        neuerKatalog.Artikel.AddArtikelRow(Artikel1.EigeneArtikelnummer, Artikel1.BELSAROArtikelnummer, _
                                                           Artikel1.Lieferantenartikelnummer, Artikel1.VPE, Artikel1.Mengeneinheit, _
                                                           Artikel1.Bezeichnung, Artikel1.Bezeichnung, "", _
                                                           ArtikelFunktionen.VorschaubildAlsByteArry(Artikel1.BELSAROArtikelnummer), _
                                                           Artikel1.EAN, Artikel1.Artikelkennzeichen, _
                                                           Artikel1.Lagerort, Artikel1.Min, Artikel1.Max, Artikel1.Richtmenge, _
                                                           Artikel1.Lieferantenartikelnummer2, Artikel1.Kategorie, Artikel1.Produktgruppe, Artikel1.Position)
                    Next


                    Try
                        Dim KatalogName As String = String.Empty
                        Dim xmlDocument As XDocument = XDocument.Load(file.FullName)
                        Dim elem1 As XElement = xmlDocument.Element("assortment")
                        If elem1.HasElements Then

                            Dim xElem As XElement = elem1.Element("assortmentName")
                            If Not xElem.IsEmpty Then
                                KatalogName = xElem.Value()

                            End If

                        End If


                        ' The file name is the raw assortmentName; an empty name gives just .xml,
                        ' and a name that makes the path invalid throws into the empty Catch, so
                        ' that catalog is skipped.
                        neuerKatalog.Artikel.WriteXml(PfadImOrdner(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerKataloge, KatalogName & ".xml"))
                    Catch

                    End Try
                Next
            Catch

            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the catalog for one assortment file of the given customer. It reads the articles,
    ''' fills a dsLorvinixDB Artikel table and writes it as "&lt;number&gt; - &lt;name&gt;.xml". Errors
    ''' are swallowed, and then no new catalog file is written.
    ''' </summary>
    Public Sub KatalogeErstellenAusDatei(ByVal Dateipfad As String, ByVal BELSARO_Kundennummer As String)
        Try
            Dim KatalogeDir As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSARO_Kundennummer & My.Settings.OrdnerKataloge)
            ' Folder creation has its own Try, so a failure here still lets the build below
            ' attempt to write.
            If KatalogeDir.Exists = False Then KatalogeDir.Create()
        Catch

        End Try
        Try
            ' DirectoryInfo is used only to turn Dateipfad into a full path; the file itself is
            ' read through that path.
            Dim Datei As New DirectoryInfo(Dateipfad)
            Dim listearikel As List(Of Artikel) = SortimentAuslesenInArtikelliste(Datei.FullName)
            Dim neuerKatalog As New dsLorvinixDB
            For Each Artikel1 As Artikel In listearikel
                neuerKatalog.Artikel.AddArtikelRow(Artikel1.EigeneArtikelnummer, Artikel1.BELSAROArtikelnummer, _
                                                   Artikel1.Lieferantenartikelnummer, Artikel1.VPE, Artikel1.Mengeneinheit, _
                                                   Artikel1.Bezeichnung, Artikel1.Bezeichnung, "", _
                                                   ArtikelFunktionen.VorschaubildAlsByteArry(Artikel1.BELSAROArtikelnummer), _
                                                   Artikel1.EAN, Artikel1.Artikelkennzeichen, _
                                                   Artikel1.Lagerort, Artikel1.Min, Artikel1.Max, Artikel1.Richtmenge, _
                                                   Artikel1.Lieferantenartikelnummer2, Artikel1.Kategorie, Artikel1.Produktgruppe, Artikel1.Position)
            Next

            Try
                Dim KatalogName As String = String.Empty
                Dim KatalogNummer As String = String.Empty
                ' The assortment file is loaded a second time to read its name and number; if
                ' assortmentNumber or assortmentName is missing, the Nothing element throws and no
                ' catalog is written.
                Dim xmlDocument As XDocument = XDocument.Load(Datei.FullName)
                Dim elem1 As XElement = xmlDocument.Element("assortment")
                If elem1.HasElements Then

                    Dim xElem As XElement = elem1.Element("assortmentName")
                    If Not xElem.IsEmpty Then
                        KatalogName = xElem.Value()

                    End If
                    Dim xElem1 As XElement = elem1.Element("assortmentNumber")
                    If Not xElem1.IsEmpty Then
                        KatalogNummer = xElem1.Value()

                    End If

                End If
                ' The name is cleaned by successive replacements: characters that are awkward in
                ' file names are removed, "-" becomes a space so the name adds no further " - ", ß
                ' becomes SS and commas become spaces. Example: "Dübel-Set (100 Stk.)" ends as
                ' "Dübel Set 100 Stk".
                Dim neueKatalogBezeichnung As String = KatalogName
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "?", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "=", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, ")", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "(", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "/", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "\", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "&", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "%", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "$", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "§", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "!", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "+", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "*", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "~", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "#", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "'", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "-", " ")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "_", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, ":", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, ".", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, ";", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "<", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, ">", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "|", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "`", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "´", "")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "ß", "SS")
                ' Double spaces are collapsed in one pass only, so a run of three shrinks to two:
                ' "a - b" becomes "a   b" after the dash step and "a  b" here. The comma step
                ' comes afterwards, so "a, b" also ends with two spaces.
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, "  ", " ")
                neueKatalogBezeichnung = Replace(neueKatalogBezeichnung, ",", " ")
                ' The catalog is written as number - cleaned name.xml, the pattern the cleanup in
                ' sortimenteLadenvbh24(String) splits on; the number itself is not cleaned.
                neuerKatalog.Artikel.WriteXml(PfadImOrdner(My.Settings.OrdnerStamm & "\" & BELSARO_Kundennummer & My.Settings.OrdnerKataloge, KatalogNummer & " - " & neueKatalogBezeichnung & ".xml"))
            Catch


            End Try
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Turns one assortment file into Artikel objects: every result element under assortment/root
    ''' becomes one article unless its article number is HINWEIS. Load and structure errors are not
    ''' caught here and reach the caller.
    ''' </summary>
    Private Function SortimentAuslesenInArtikelliste(ByVal DateiPfad As String) As List(Of Artikel)
        Dim artikelliste As New List(Of Artikel)

        ' Only result elements that are direct children of root, below the top-level assortment
        ' element, are read; any other structure yields an empty list rather than an error.
        Dim ergebnis = From c In XDocument.Load(DateiPfad).Elements("assortment").Elements("root").Elements("result") _
                      Select c
        For Each element As XElement In ergebnis
            Dim produzentenartikelnummer As String = String.Empty
            Dim belsaro_artikelnummer As String = String.Empty
            Dim mengeneinheit As String = String.Empty
            Dim menge As Double = 0.0
            Dim artikelbezeichnung As String = String.Empty
            Dim artikelArt As String = "L"
            ' An element carries each attribute at most once, so these loops run zero or one time
            ' and a missing attribute keeps the default set above. The description attribute fills
            ' the producer number and distributor_article fills the article text.
            For Each description_Attribute In element.Attributes("description")
                produzentenartikelnummer = description_Attribute.Value()
            Next

            For Each article_Attribute In element.Attributes("article")
                ' Spaces are removed from the article number, for example "12 345 6" becomes
                ' "123456".
                belsaro_artikelnummer = Replace(article_Attribute.Value(), " ", "")
            Next
            For Each amount_unit_Attribute In element.Attributes("amount_unit")
                mengeneinheit = amount_unit_Attribute.Value()
            Next
            For Each quantity_unit_Attribute In element.Attributes("quantity_unit")
                If IsNumeric(quantity_unit_Attribute.Value) Then
                    ' IsNumeric checks under the current culture, the comma is turned into a dot
                    ' because Val reads only a dot as the decimal separator, and the value is
                    ' divided by 100000: "250000" gives 2.5, "100000" gives 1.0. Non-numeric text
                    ' gives 0.
                    menge = Val(Replace(quantity_unit_Attribute.Value, ",", ".")) / 100000.0
                Else
                    menge = 0.0
                End If
            Next
            For Each distributor_article_Attribute In element.Attributes("distributor_article")
                artikelbezeichnung = distributor_article_Attribute.Value()
            Next
            For Each article_type_Attribute In element.Attributes("article_type")
                artikelArt = article_type_Attribute.Value()
            Next

            ' Rows whose article number is HINWEIS in any letter case are dropped entirely.
            If belsaro_artikelnummer.ToUpper <> "HINWEIS" Then
                ' Arguments passed are the article number, the producer number, an empty string,
                ' the text, the unit, the quantity and False.
                Dim neuerArtikel As New Artikel(belsaro_artikelnummer, produzentenartikelnummer, "", artikelbezeichnung, mengeneinheit, menge, False)
                If My.Settings.KundenartikeldatenAbrufen = True Then
                    ' The optional lookup may replace the object entirely, so Artikelkennzeichen
                    ' is set afterwards to keep the file's article_type, default "L", whatever the
                    ' lookup returned.
                    neuerArtikel = ArtikelFunktionen.ArtikelKundenInformationsAbfrage(neuerArtikel)
                End If

                neuerArtikel.Artikelkennzeichen = artikelArt
                artikelliste.Add(neuerArtikel)
            End If


        Next


        Return artikelliste
    End Function

    ''' <summary>
    ''' Joins a folder and a file name and rejects any result outside that folder. Basis is
    ''' normalised to end in exactly one separator, so for Ordner C:\d\s the name ..\x.xml resolves
    ''' to C:\d\x.xml, fails the prefix test and throws IOException; the trailing separator also
    ''' keeps a sibling folder such as C:\d\s2 from passing. The comparison ignores case, as Windows
    ''' paths do.
    ''' </summary>
    Private Function PfadImOrdner(ByVal Ordner As String, ByVal Dateiname As String) As String
        Dim Basis As String = Path.GetFullPath(Ordner).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim Ziel As String = Path.GetFullPath(Basis & Dateiname)
        If Not Ziel.StartsWith(Basis, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("Dateiname liegt außerhalb des Ordners: " & Dateiname)
        End If
        Return Ziel
    End Function

    ''' <summary>
    ''' Fetches the delivery addresses for the current login and stores the reply text unchanged as
    ''' DeliveryAddress.xml in the customer's settings folder, which KostenstellenAuflisten reads.
    ''' </summary>
    Public Sub KostenstellenLaden()
        Try
            Dim Settingsverzeichnis As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSettings)
            If Settingsverzeichnis.Exists = False Then
                Settingsverzeichnis.Create()
            End If
            Dim Kostenstellendatei As New FileInfo(Settingsverzeichnis.FullName & "\" & "DeliveryAddress.xml")

            Dim Kostenstellenliste As String
            Kostenstellenliste = "<root>" & _
                                    "<head user=" & Chr(34) & System.Security.SecurityElement.Escape(BELSARO24Username) & Chr(34) & " " & _
                                    "password=" & Chr(34) & System.Security.SecurityElement.Escape(BELSARO24Userpass) & Chr(34) & "/></root>"

            Dim myService As ws_belsaro24_order.OrderService = New ws_belsaro24_order.OrderService
            ' Same proxy setup as in belsaro24UserdatenPruefen.
            Try
                'ProxyEinstellungenSetzen
                If My.Settings.ProxyBetriebAn = True Then
                    Dim webproxy1 As IWebProxy
                    If My.Settings.ProxyStandardUebernehmen = True Then
                        webproxy1 = System.Net.WebRequest.DefaultWebProxy()
                    Else
                        webproxy1 = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn = True Then
                            Dim EntschluesseltesPasswort As String = String.Empty
                            Try
                                Dim UmgekehrtesKennwort As New passwordcrypt("PASSWORD-CRYPT-KEY")
                                EntschluesseltesPasswort = UmgekehrtesKennwort.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                EntschluesseltesPasswort = String.Empty
                            End Try
                            If My.Settings.ProxyDomaen <> "" Then
                                webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort, My.Settings.ProxyDomaen)
                            Else
                                webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort)
                            End If
                        End If
                    End If
                    myService.Proxy = webproxy1
                End If
            Catch ex As Exception

            End Try

            'timeout sec * 1000
            myService.Timeout = 10000
            ' Timeout is in milliseconds, so the 10000 above allows ten seconds. The file is
            ' opened only after the reply has arrived, so a failed call keeps the previous
            ' DeliveryAddress.xml.
            Dim Lieferadressen As String = myService.getDeliveryAddress(Kostenstellenliste)
            ' StreamWriter without an encoding writes UTF-8 and overwrites the whole file.
            Dim sw_datei As New System.IO.StreamWriter(Kostenstellendatei.FullName, False)
            sw_datei.Write(New System.IO.StringReader(Lieferadressen).ReadToEnd)
            sw_datei.Dispose()
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies values from the settings file beside the executable into My.Settings: rootpath,
    ''' scansystemenabled, bht300comport and vpescanenabled, taken from every settings element under
    ''' root, so with repeated elements the last one wins. A missing file leaves all settings as
    ''' they were, and a read error leaves the values not yet reached unchanged.
    ''' </summary>
    Public Sub ProgrammeinstellungenAusDateiLaden()
        Try
            Dim Programmeinstellungdateinameundpfad As String = New FileInfo(Application.ExecutablePath).DirectoryName & "\" & ProgrammeinstellungsDateiName
            Dim Programmeinstellungsdatei As New FileInfo(Programmeinstellungdateinameundpfad)
            If Programmeinstellungsdatei.Exists = True Then
                Dim AbfrageEinstellungsfileForScan = From c In XDocument.Load(Programmeinstellungsdatei.FullName).Elements("root").Elements("settings") _
                Select c
                For Each element As XElement In AbfrageEinstellungsfileForScan
                    Dim OrdnerStammAbfrage = From c1 In element.Elements("rootpath") _
                    Select c1
                    For Each OrdnerStamm As XElement In OrdnerStammAbfrage
                        ' rootpath replaces OrdnerStamm, which every per-customer path in this
                        ' module starts with, so it changes where all later file operations in
                        ' this module look.
                        My.Settings.OrdnerStamm = OrdnerStamm.Value
                    Next
                    Dim ScanSystemEinAusAbfrage = From c6 In element.Elements("scansystemenabled") _
                    Select c6
                    For Each ScanSystemEinAus As XElement In ScanSystemEinAusAbfrage
                        ' Only "true" or "false" in any letter case is accepted; any other text
                        ' leaves the setting as it was.
                        Select Case ScanSystemEinAus.Value.ToUpper
                            Case "TRUE"
                                My.Settings.ScannersystemAnAus = True
                            Case "FALSE"
                                My.Settings.ScannersystemAnAus = False
                        End Select
                    Next

                    Dim bht300comportnameAbfrage = From c2 In element.Elements("bht300comport") _
                    Select c2
                    For Each bht300comportname As XElement In bht300comportnameAbfrage
                        My.Settings.ComPortName = bht300comportname.Value
                    Next
                    Dim vepescanAbfrage = From c5 In element.Elements("vpescanenabled") _
                    Select c5
                    For Each vepescan As XElement In vepescanAbfrage
                        Select Case vepescan.Value.ToUpper
                            Case "TRUE"
                                My.Settings.vpeScan = True
                            Case "FALSE"
                                My.Settings.vpeScan = False
                        End Select
                    Next
                Next

            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same download-and-store pattern as KostenstellenLaden, writing AmountUnitDescription.xml for
    ''' MengeneinheitAuslesenLangbezeichnung; this request sends no credentials.
    ''' </summary>
    Public Sub MengeneinheitenLaden()
        Try
            Dim Settingsverzeichnis As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSettings)
            If Settingsverzeichnis.Exists = False Then
                Settingsverzeichnis.Create()
            End If
            Dim Mengeneinheitdatei As New FileInfo(Settingsverzeichnis.FullName & "\" & "AmountUnitDescription.xml")
            'ca mengeneinheitenliste laden nach settingsverzeichnis holen

            'Nach settingsverzeichnis kopieren

            Dim myService As ws_belsaro24_order.OrderService = New ws_belsaro24_order.OrderService
            ' Same proxy setup as in belsaro24UserdatenPruefen.
            Try
                'ProxyEinstellungenSetzen
                If My.Settings.ProxyBetriebAn = True Then
                    Dim webproxy1 As IWebProxy
                    If My.Settings.ProxyStandardUebernehmen = True Then
                        webproxy1 = System.Net.WebRequest.DefaultWebProxy()
                    Else
                        webproxy1 = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn = True Then
                            Dim EntschluesseltesPasswort As String = String.Empty
                            Try
                                Dim UmgekehrtesKennwort As New passwordcrypt("PASSWORD-CRYPT-KEY")
                                EntschluesseltesPasswort = UmgekehrtesKennwort.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                EntschluesseltesPasswort = String.Empty
                            End Try
                            If My.Settings.ProxyDomaen <> "" Then
                                webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort, My.Settings.ProxyDomaen)
                            Else
                                webproxy1.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, EntschluesseltesPasswort)
                            End If
                        End If
                    End If
                    myService.Proxy = webproxy1
                End If
            Catch ex As Exception

            End Try

            'timeout sec * 1000
            myService.Timeout = 10000
            Dim Mengeneinheiten As String = myService.getAmountUnitDescription()
            Dim sw_datei As New System.IO.StreamWriter(Mengeneinheitdatei.FullName, False)
            sw_datei.Write(New System.IO.StringReader(Mengeneinheiten).ReadToEnd)
            sw_datei.Dispose()
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Looks up the longDescription for a unit key in AmountUnitDescription.xml; with several
    ''' matching rows the last one wins, and an unknown key or a missing file returns an empty
    ''' string.
    ''' </summary>
    Public Function MengeneinheitAuslesenLangbezeichnung(ByVal UnitKey As String) As String
        Try
            Dim UnitDatei As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSettings & "\AmountUnitDescription.xml")
            If UnitDatei.Exists = True Then
                Dim UnitQuery = From c In XDocument.Load(UnitDatei.FullName).Elements("root").Elements("row") _
                Where c.Attribute("quantityUnitKey").Value = UnitKey Select c
                Dim shortDescriptionValue As String = String.Empty
                For Each UnitElement As XElement In UnitQuery
                    If UnitElement.Attribute("quantityUnitKey").Value = UnitKey Then
                        shortDescriptionValue = UnitElement.Attribute("longDescription").Value
                    End If
                Next
                Return shortDescriptionValue

            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Parses DeliveryAddress.xml into Lieferadresse objects, one per result element under root,
    ''' with missing attributes becoming empty strings. Any error discards the entries already read
    ''' and returns an empty list.
    ''' </summary>
    Public Function KostenstellenAuflisten() As List(Of Lieferadresse)
        Dim KostenstellenListe As New List(Of Lieferadresse)
        Try

            Dim Kostenstellendatei As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSettings & "\" & "DeliveryAddress.xml")
            If Kostenstellendatei.Exists = True Then
                Dim ergebnis = From c In XDocument.Load(Kostenstellendatei.FullName).Elements("root").Elements("result") _
                                 Select c
                For Each element As XElement In ergebnis

                    Dim ID As String = String.Empty
                    Dim Name As String = String.Empty
                    Dim Name2 As String = String.Empty
                    Dim Strasse As String = String.Empty
                    Dim Hausnummer As String = String.Empty
                    Dim Ort As String = String.Empty
                    Dim PLZ As String = String.Empty
                    Dim Land As String = String.Empty

                    For Each IDattribute In element.Attributes("id")
                        ID = IDattribute.Value
                    Next
                    For Each Nameattribute In element.Attributes("name")
                        Name = Nameattribute.Value
                    Next
                    For Each Nameattribute In element.Attributes("name2")
                        Name2 = Nameattribute.Value
                    Next
                    For Each Nameattribute In element.Attributes("street")
                        Strasse = Nameattribute.Value
                    Next
                    For Each Nameattribute In element.Attributes("number")
                        Hausnummer = Nameattribute.Value
                    Next
                    For Each Nameattribute In element.Attributes("location")
                        Ort = Nameattribute.Value
                    Next
                    For Each Nameattribute In element.Attributes("zip")
                        PLZ = Nameattribute.Value
                    Next
                    For Each Nameattribute In element.Attributes("country")
                        Land = Nameattribute.Value
                    Next
                    ' The constructor takes PLZ before Ort; the order in which the attributes are
                    ' read above does not matter.
                    KostenstellenListe.Add(New Lieferadresse(ID, Name, Name2, Strasse, Hausnummer, PLZ, Ort, Land))


                Next
            Else
                KostenstellenListe.Clear()
            End If

        Catch ex As Exception
            KostenstellenListe.Clear()
        End Try
        Return KostenstellenListe
    End Function

    ''' <summary>
    ''' Returns True when any response arrives within 3.5 seconds. GetResponse throws for HTTP error
    ''' statuses such as 404, so those count as unavailable; a URL whose scheme does not produce an
    ''' HttpWebRequest fails the implicit cast and also returns False. The system proxy and the
    ''' process's default credentials are used here, not the proxy settings applied to the service
    ''' calls.
    ''' </summary>
    Public Function IsURLAvail(ByVal sURL As String) As Boolean
        Try
            Dim oWebReq As System.Net.HttpWebRequest = WebRequest.Create(sURL)
            oWebReq.Timeout = 3500
            'ProxyEinstellungenSetzen
            oWebReq.Proxy = System.Net.WebRequest.DefaultWebProxy()
            oWebReq.Credentials = System.Net.CredentialCache.DefaultCredentials
            oWebReq.GetResponse().Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rewrites user.xml with every access in the list; the name is stored as plain text, while
    ''' customer id, user, password and company code each pass through passwortverschluesseln. The
    ''' file sits in OrdnerStamm &amp; OrdnerSettings without a customer number, so all customers
    ''' share it, and belsaro24ZugangsdatenLadenAlsListe reads it back from the same place. Any
    ''' failure is swallowed.
    ''' </summary>
    Public Sub belsaro24ZugangsdatenlisteSpeichern(ByVal Zugangsdaten As List(Of belsaro24zugang))
        Try

            Dim Zugaenge As New XElement("Zugaenge")
            For Each zugang As belsaro24zugang In Zugangsdaten
                Dim Zugang1 As New XElement("access")
                Zugang1.Add(New XElement("name", zugang.Name))
                Dim UmgekehrtesKennwort As New passwordcrypt("PASSWORD-CRYPT-KEY")
                Zugang1.Add(New XElement("customerId", UmgekehrtesKennwort.passwortverschluesseln(zugang.CustomerId)))
                Zugang1.Add(New XElement("username", UmgekehrtesKennwort.passwortverschluesseln(zugang.Username)))
                Zugang1.Add(New XElement("userpass", UmgekehrtesKennwort.passwortverschluesseln(zugang.Userpass)))
                Zugang1.Add(New XElement("companycode", UmgekehrtesKennwort.passwortverschluesseln(zugang.Companycode)))
                Zugaenge.Add(Zugang1)
            Next
            ' The root attributes only label the file; the loader reads just the children of
            ' Zugaenge.
            Dim xmlZugangsdaten As New XDocument(
            New XDeclaration("1.0", "UTF-8", "yes"),
            New XElement("root",
                    New XAttribute("productName", My.Application.Info.ProductName),
                    New XAttribute("version", My.Application.Info.Version),
                    New XAttribute("creators", "BELSARO Deutschland GmbH"),
            Zugaenge
            ))

            Dim SettingsDir As New DirectoryInfo(My.Settings.OrdnerStamm & My.Settings.OrdnerSettings)
            If SettingsDir.Exists = False Then
                SettingsDir.Create()
            End If
            Dim userfile = SettingsDir.FullName & "\user.xml"

            xmlZugangsdaten.Save(userfile)


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reverse of belsaro24ZugangsdatenlisteSpeichern. A decryption result of "false" counts as
    ''' failure and becomes an empty string.
    ''' </summary>
    Public Function belsaro24ZugangsdatenLadenAlsListe() As List(Of belsaro24zugang)
        Dim Zugangsdatenliste As New List(Of belsaro24zugang)
        Try
            Dim userfile As New FileInfo(My.Settings.OrdnerStamm & My.Settings.OrdnerSettings & "\user.xml")
            If userfile.Exists = True Then
                Dim abfrage = From c In XDocument.Load(userfile.FullName).Elements("root").Elements("Zugaenge") _
                Select c
                Dim UmgekehrtesKennwort As New passwordcrypt("PASSWORD-CRYPT-KEY")
                ' abfrage.Elements returns the children of every Zugaenge element, so each access
                ' element becomes one candidate and several Zugaenge sections are merged.
                For Each element As XElement In abfrage.Elements
                    Dim Name As String = String.Empty
                    Dim CustomerId As String = String.Empty
                    Dim Username As String = String.Empty
                    Dim Userpass As String = String.Empty
                    Dim Companycode As String = String.Empty

                    For Each field As XElement In element.Elements
                        Select Case field.Name.ToString
                            Case "name"
                                Name = field.Value
                            Case "customerId"
                                Dim customerId1 As String = UmgekehrtesKennwort.passwortentschluesseln(field.Value)
                                If customerId1 <> "false" Then
                                    CustomerId = customerId1
                                Else
                                    CustomerId = String.Empty
                                End If
                            Case "username"
                                Dim username1 As String = UmgekehrtesKennwort.passwortentschluesseln(field.Value)
                                If username1 <> "false" Then
                                    Username = username1
                                Else
                                    Username = String.Empty
                                End If
                            Case "userpass"
                                Dim userpass1 As String = UmgekehrtesKennwort.passwortentschluesseln(field.Value)
                                If userpass1 <> "false" Then
                                    Userpass = userpass1
                                Else
                                    Userpass = String.Empty
                                End If
                            Case "companycode"
                                Dim companycode1 As String = UmgekehrtesKennwort.passwortentschluesseln(field.Value)
                                If companycode1 <> "false" Then
                                    Companycode = companycode1
                                Else
                                    Companycode = String.Empty
                                End If
                        End Select

                    Next
                    ' Entries without a user name, password or name are dropped; customer id and
                    ' company code may be empty.
                    If ((Username.Length > 0) And (Userpass.Length > 0) And (Name.Length > 0)) Then Zugangsdatenliste.Add(New belsaro24zugang(Username, Userpass, CustomerId, Name, Companycode))

                Next
                Return Zugangsdatenliste
            Else
                Zugangsdatenliste.Clear()
            End If

        Catch ex As Exception
            Zugangsdatenliste.Clear()
        End Try
        Return Zugangsdatenliste

    End Function

    ''' <summary>
    ''' Downloads the image of one article to Pfad and reports success as a Boolean. The URL depends
    ''' on LaenderModul.LaenderKennzeichen: the three German variants share the configured root URL,
    ''' and the other countries use fixed image folders.
    ''' </summary>
    Public Function BELSAROOnlineArtikelbilderDownload(ByVal Artikelnummer As String, ByVal Pfad As String) As Boolean
        Try
            Dim Url As String
            Select Case LaenderModul.LaenderKennzeichen
                Case "Deutschland"
                    Url = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & Artikelnummer & ".jpg"
                Case "DeutschlandThemenShopMontage"
                    Url = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & Artikelnummer & ".jpg"
                Case "DeutschlandIntern"
                    Url = My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & Artikelnummer & ".jpg"
                Case "BelgienSylevio"
                    Url = "http://images.example/public/pics/belgien/sylevio/" & Artikelnummer & ".jpg"
                Case "Belgien"
                    Url = "http://images.example/public/pics/belgien/beringen/" & Artikelnummer & ".jpg"
                Case "Niederlande"
                    Url = "http://images.example/public/pics/niederlande/" & Artikelnummer & ".jpg"
                Case "Italien"
                    ' For this country, dots and slashes are removed from the number first, for
                    ' example 12.345/6 becomes 123456.
                    Url = "http://images.example/public/pics/italien/" & Replace(Replace(Artikelnummer, ".", ""), "/", "") & ".jpg"
                Case Else
                    ' An unknown country leaves the URL empty; the download then throws and the
                    ' function returns False.
                    Url = String.Empty
            End Select

            Dim BildDatei As New FileInfo(Pfad)
            ' An existing file is deleted before downloading, so a failed download leaves no image
            ' at Pfad rather than the old one.
            If BildDatei.Exists = True Then BildDatei.Delete()

            My.Computer.Network.DownloadFile(Url, Pfad)
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Downloads an image into the customer's temp image folder and returns it as a Bitmap; any
    ''' failure returns a 249 by 251 placeholder showing "kein Bild".
    ''' </summary>
    Public Function belsaro24artikelbilder(ByVal url_full As String) As Bitmap
        Try
            Dim random1 As New Random
            Dim randomzahl As String = random1.Next(100000, 1000001)
            ' The temp file name is the current time down to the millisecond plus .img, so each
            ' call normally writes a new file; ClearTempBilderordner empties this folder.
            Dim BildPfad As String = My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBilder & My.Settings.OrdnerTempBilder & "\" & Now.ToString("yyyyMMddHHmmssfff") & ".img"
            Dim BildDatei As New FileInfo(BildPfad)
            If BildDatei.Exists = True Then FileSystem.Kill(BildPfad)

            ' Under Mono DownloadFile creates no missing folder and Bitmap needs the path with the
            ' system's separators (FullName).
            BildDatei.Directory.Create()
            My.Computer.Network.DownloadFile(url_full, BildPfad)
            Dim bmp As New Bitmap(BildDatei.FullName)
            BildDatei = New FileInfo(BildPfad)
            Return bmp
        Catch ex As Exception
            ' Placeholder: black 12-point Arial text drawn at 85,120 on an otherwise unpainted
            ' bitmap; font and graphics object are disposed, and the bitmap goes to the caller.
            Dim bmp As New Bitmap(249, 251)
            Dim graphic As Graphics = Graphics.FromImage(bmp)
            Dim schrift1 As New Font("arial", 12)
            graphic.DrawString("kein Bild", schrift1, Brushes.Black, 85, 120)
            schrift1.Dispose()
            graphic.Dispose()
            Return bmp
        End Try
    End Function

    ''' <summary>
    ''' Like belsaro24artikelbilder, but any failure returns a 1×1 bitmap, so the caller always
    ''' gets an image.
    ''' </summary>
    Public Function belsaro24artikelbilderFuerKatalogdruck(ByVal url_full As String) As Bitmap
        ' Path building and the FileInfo lie before the Try, so an exception there reaches the
        ' caller instead of producing the 1 by 1 bitmap.
        Dim BildPfad As String = My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBilder & My.Settings.OrdnerTempBilder & "\" & Now.ToString("yyyyMMddHHmmssfff") & ".img"
        Dim BildDatei As New FileInfo(BildPfad)
        Try
            If BildDatei.Exists = True Then FileSystem.Kill(BildPfad)
            BildDatei.Directory.Create()
            My.Computer.Network.DownloadFile(url_full, BildPfad)
            Dim bmp As New Bitmap(BildDatei.FullName)
            Return bmp
        Catch
            Dim bmp As New Bitmap(1, 1)
            Return bmp
        End Try
    End Function

    ''' <summary>
    ''' Deletes every file in the temp image folder; the first file that cannot be deleted, for
    ''' example one still held open by a Bitmap, ends the loop and the remaining files stay.
    ''' </summary>
    Public Sub ClearTempBilderordner()
        Try
            Dim BilderDir As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBilder & My.Settings.OrdnerTempBilder)
            If BilderDir.Exists = True Then
                Dim AllFiles() As FileInfo = BilderDir.GetFiles()
                For Each Datei As FileInfo In AllFiles
                    Datei.Delete()
                Next
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Prices are allowed by default. A noprice.txt in the customer's settings folder forbids them
    ''' regardless of anything else; otherwise priceenabled in the settings file beside the
    ''' executable decides, with the last true or false found winning and other text ignored. A
    ''' missing settings file or a read error keeps the current value.
    ''' </summary>
    Public Function AbfrageObPreisabfrageErlaubt() As Boolean
        Dim preisabfrageErlaubt As Boolean = True
        Try
            Dim dateimitPreis As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSettings & "\noprice.txt")
            If dateimitPreis.Exists = True Then
                preisabfrageErlaubt = False
            Else
                Dim Programmeinstellungdateinameundpfad As String = New FileInfo(Application.ExecutablePath).DirectoryName & "\" & ProgrammeinstellungsDateiName
                Dim Programmeinstellungsdatei As New FileInfo(Programmeinstellungdateinameundpfad)
                If Programmeinstellungsdatei.Exists = True Then
                    Dim Adduseradrresse = From c In XDocument.Load(Programmeinstellungsdatei.FullName).Elements("root").Elements("settings") _
                    Select c
                    For Each element As XElement In Adduseradrresse
                        Dim PriceEnableValueAbfrage = From c1 In element.Elements("priceenabled") _
                    Select c1
                        For Each PriceEnableValue As XElement In PriceEnableValueAbfrage
                            Select Case PriceEnableValue.Value.ToUpper
                                Case "TRUE"
                                    preisabfrageErlaubt = True
                                Case "FALSE"
                                    preisabfrageErlaubt = False
                            End Select
                        Next
                    Next
                End If
            End If

        Catch ex As Exception

        End Try
        Return preisabfrageErlaubt
    End Function

    ''' <summary>
    ''' Same decision pattern as AbfrageObPreisabfrageErlaubt, using nouser.txt and adduserenabled;
    ''' the marker file is looked for in the shared settings folder without a customer number.
    ''' </summary>
    Public Function AbfrageObNochWeiterBELSARO24ZugangsdatenMoeglichsind() As Boolean
        Dim weitereZugaengeErlaubt As Boolean = True
        Try
            Dim dateimitNochEinemZugang As New FileInfo(My.Settings.OrdnerStamm & My.Settings.OrdnerSettings & "\nouser.txt")
            If dateimitNochEinemZugang.Exists = True Then
                weitereZugaengeErlaubt = False
            Else
                Dim Programmeinstellungdateinameundpfad As String = New FileInfo(Application.ExecutablePath).DirectoryName & "\" & ProgrammeinstellungsDateiName
                Dim Programmeinstellungsdatei As New FileInfo(Programmeinstellungdateinameundpfad)
                If Programmeinstellungsdatei.Exists = True Then
                    Dim Adduseradrresse = From c In XDocument.Load(Programmeinstellungsdatei.FullName).Elements("root").Elements("settings") _
                    Select c
                    For Each element As XElement In Adduseradrresse
                        Dim Adduserenabled = From c1 In element.Elements("adduserenabled") _
                Select c1
                        For Each adduserena As XElement In Adduserenabled
                            Select Case adduserena.Value.ToUpper
                                Case "TRUE"
                                    weitereZugaengeErlaubt = True
                                Case "FALSE"
                                    weitereZugaengeErlaubt = False
                            End Select
                        Next
                    Next
                End If
            End If

        Catch ex As Exception

        End Try
        Return weitereZugaengeErlaubt
    End Function

    ''' <summary>
    ''' Writes the given address to standardaddress.xml in the customer's settings folder; the
    ''' element names must stay identical to the cases in StandardLieferadresseLaden, which matches
    ''' them by name. A Nothing field becomes an empty element and reads back as an empty string.
    ''' </summary>
    Public Sub StandardLieferadresseSpeichern(ByVal Adresse As Lieferadresse)
        Try
            Dim Abschnitt_Standardlieferadresse As New XElement("StandardLieferadresse")
            Abschnitt_Standardlieferadresse.Add(New XElement("id", Adresse.ID))
            Abschnitt_Standardlieferadresse.Add(New XElement("land", Adresse.Land))
            Abschnitt_Standardlieferadresse.Add(New XElement("name", Adresse.Name))
            Abschnitt_Standardlieferadresse.Add(New XElement("name2", Adresse.Name2))
            Abschnitt_Standardlieferadresse.Add(New XElement("ort", Adresse.Ort))
            Abschnitt_Standardlieferadresse.Add(New XElement("plz", Adresse.PLZ))
            Abschnitt_Standardlieferadresse.Add(New XElement("strasse", Adresse.Strasse))
            Abschnitt_Standardlieferadresse.Add(New XElement("hausnummer", Adresse.Hausnummer))

            Dim xmlDocument As New XDocument(
                New XDeclaration("1.0", "UTF-8", "yes"),
                New XElement("root",
                        New XAttribute("productName", My.Application.Info.ProductName),
                        New XAttribute("version", My.Application.Info.Version),
                        New XAttribute("creators", "BELSARO Deutschland GmbH"),
                        Abschnitt_Standardlieferadresse
                        ))

            Dim SettingsVerzeichnis As New DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSettings)
            If SettingsVerzeichnis.Exists = False Then SettingsVerzeichnis.Create()

            Dim xmlFilePfadName As String = SettingsVerzeichnis.FullName & "\standardaddress.xml"
            xmlDocument.Save(xmlFilePfadName)

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Reads standardaddress.xml back; unknown child elements are ignored, and with several
    ''' StandardLieferadresse sections a later value overwrites an earlier one field by field. A
    ''' missing file or any error yields an address with all eight fields empty, never Nothing.
    ''' </summary>
    Public Function StandardLieferadresseLaden() As Lieferadresse
        Try
            Dim standardaddressFile As New FileInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSettings & "\standardaddress.xml")
            If standardaddressFile.Exists = True Then

                Dim ID As String = String.Empty
                Dim Name As String = String.Empty
                Dim Name2 As String = String.Empty
                Dim Strasse As String = String.Empty
                Dim Hausnummer As String = String.Empty
                Dim Ort As String = String.Empty
                Dim PLZ As String = String.Empty
                Dim Land As String = String.Empty


                Dim ListeAddressdetails = From c1 In XDocument.Load(standardaddressFile.FullName).Elements("root").Elements("StandardLieferadresse") _
                                Select c1

                For Each Addressedetail As XElement In ListeAddressdetails

                    For Each Addressdetail1 As XElement In Addressedetail.Elements
                        Select Case Addressdetail1.Name.ToString
                            Case "id"
                                ID = Addressdetail1.Value
                            Case "land"
                                Land = Addressdetail1.Value
                            Case "name"
                                Name = Addressdetail1.Value
                            Case "name2"
                                Name2 = Addressdetail1.Value
                            Case "ort"
                                Ort = Addressdetail1.Value
                            Case "plz"
                                PLZ = Addressdetail1.Value
                            Case "strasse"
                                Strasse = Addressdetail1.Value
                            Case "hausnummer"
                                Hausnummer = Addressdetail1.Value
                        End Select

                    Next

                Next
                ' Constructor order matches KostenstellenAuflisten: ID, Name, Name2, Strasse,
                ' Hausnummer, PLZ, Ort, Land.
                Return New Lieferadresse(ID, Name, Name2, Strasse, Hausnummer, PLZ, Ort, Land)
            Else
                Return New Lieferadresse("", "", "", "", "", "", "", "")
            End If
        Catch

            Return New Lieferadresse("", "", "", "", "", "", "", "")
        End Try


    End Function

    ''' <summary>
    ''' Encoding.Default is the system's ANSI code page on the .NET Framework, so characters outside
    ''' it are lost, and FromBase64 must decode with the same encoding; for example "abc" encodes to
    ''' "YWJj".
    ''' </summary>
    Public Function ToBase64(ByVal sText As String) As String
        ToBase64 = Convert.ToBase64String(Encoding.Default.GetBytes(sText))
    End Function

    ''' <summary>
    ''' Invalid Base64 input makes FromBase64String throw FormatException, which this function does
    ''' not catch.
    ''' </summary>
    Public Function FromBase64(ByVal sText As String) As String
        Dim DecodedString As Byte() = Convert.FromBase64String(sText)
        FromBase64 = Encoding.Default.GetString(DecodedString)
    End Function

    ''' <summary>
    ''' Resolves a scanned code of exactly 21 characters after trimming; any other length returns an
    ''' empty list. The local article binding source is searched first, and only when it finds
    ''' nothing is the online lookup used, whose results are also added to the local database.
    ''' </summary>
    Public Function ArtikelAbrufenFuerWinkhausArtikel(ByVal ArtikelnummerZumSuchen As String) As List(Of Artikel)
        Dim Artikelliste As New List(Of Artikel)
        ArtikelnummerZumSuchen = Trim(ArtikelnummerZumSuchen)
        If ArtikelnummerZumSuchen.Length = 21 Then
            ' Mid with start 15 keeps characters 15 to 21, the last seven, so a code ending in
            ' 0012345 is searched as 0012345.
            ArtikelnummerZumSuchen = Mid(ArtikelnummerZumSuchen, 15)
            Try
                With Startform.BindingSourceFilter
                    ' The text is matched as a substring in EAN, producer number or article
                    ' number. The filter is set on Startform's BindingSourceFilter and stays set
                    ' after this function returns, so anything bound to it shows only these rows.
                    Dim Ausdruck As String = String.Format("[EAN] LIKE '*{0}*' OR [Produzenten Artikelnummer] LIKE '*{0}*' OR [BELSARO Artikelnummer] LIKE '*{0}*'", ArtikelnummerZumSuchen)
                    .Filter = Ausdruck

                    For Each artikelrowview As DataRowView In Startform.BindingSourceFilter
                        Try
                            ' Rows that are not ArtikelRow are skipped, and a row whose field
                            ' access throws is skipped on its own.
                            If TypeOf artikelrowview.Row Is dsLorvinixDB.ArtikelRow Then

                                Dim currentRow As dsLorvinixDB.ArtikelRow = artikelrowview.Row

                                Artikelliste.Add(New Artikel(currentRow.BELSARO_Artikelnummer, _
                                                             currentRow.BezeichnungKurz, _
                                                             currentRow.EAN, _
                                                             currentRow.Produzenten_Artikelnummer, _
                                                             currentRow.Mengeneinheit, _
                                                             currentRow.Verpackungseinheit, _
                                                             currentRow.Artikelbild))
                            End If
                        Catch
                        End Try
                    Next
                End With
            Catch
            End Try

            If Artikelliste.Count < 1 Then
                ' The online result replaces the empty list, and each article found is inserted
                ' into the local database through Startform.
                Artikelliste = ArtikelFunktionen.ArtikelInformationsAbfrage(ArtikelnummerZumSuchen)
                For Each Artikel1 As Artikel In Artikelliste
                    Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Artikel1)
                Next
            End If


        End If
        Return Artikelliste
    End Function

    ''' <summary>
    ''' Saves an import profile as dateiname.xml in the shared import settings folder. Each mapping
    ''' string has the form "dbBeschreibung|dbWert;dateiBeschreibung|dateiWert", so
    ''' "Artikelnummer|1;Spalte A|0" becomes four children of one zusammenfuehrungen element. A
    ''' mapping with fewer than two ";" parts, or a half without "|", still adds an element, just
    ''' with fewer children. Errors are shown in a message box.
    ''' </summary>
    Public Sub DateiimportEinstellungSpeichern(ByVal dateiname As String, ByVal zeichencodierung As String, ByVal trennzeichen As String, ByVal ImportFunktion As String, ByVal zusammenfuehrungen As List(Of String))
        Try


            Dim xElementImport As New XElement("dateiimport")
            xElementImport.Add(New XElement("zeichcodierung", zeichencodierung))
            xElementImport.Add(New XElement("trennzeichen", trennzeichen))
            xElementImport.Add(New XElement("importfunktion", ImportFunktion))

            For Each zusammenfuehrung As String In zusammenfuehrungen
                Dim zusammenElement As New XElement("zusammenfuehrungen")
                Dim SelektierteZusammenfuehrung As String() = Split(zusammenfuehrung, ";")
                If SelektierteZusammenfuehrung.Length >= 2 Then
                    Dim dBfeldZufeldElementen() As String = Split(SelektierteZusammenfuehrung(0), "|")
                    If dBfeldZufeldElementen.Length >= 2 Then
                        zusammenElement.Add(New XElement("datenbankfeldbeschreibung", dBfeldZufeldElementen(0)))
                        zusammenElement.Add(New XElement("datenbankfeldwert", dBfeldZufeldElementen(1)))
                    End If
                    Dim dateiFeldzuFeldElementen() As String = Split(SelektierteZusammenfuehrung(1), "|")
                    If dateiFeldzuFeldElementen.Length >= 2 Then
                        zusammenElement.Add(New XElement("dateifeldbeschreibung", dateiFeldzuFeldElementen(0)))
                        zusammenElement.Add(New XElement("dateifeldwert", dateiFeldzuFeldElementen(1)))
                    End If

                End If
                ' New XElement(zusammenElement) adds a copy of the element built above.
                xElementImport.Add(New XElement(zusammenElement))
            Next
            Dim xmlEinstellungsdatei As New XDocument(
                    New XDeclaration("1.0", "UTF-8", "yes"),
                    New XElement("root",
                            New XAttribute("productName", My.Application.Info.ProductName),
                            New XAttribute("version", My.Application.Info.Version),
                            New XAttribute("creators", "BELSARO Deutschland GmbH"),
                            xElementImport
                    ))
            Dim SettingsVerzeichnis As New DirectoryInfo(My.Settings.OrdnerStamm & My.Settings.OrdnerSettings & My.Settings.OrdnerImporteinstellungendateien)
            If SettingsVerzeichnis.Exists = False Then
                SettingsVerzeichnis.Create()
            End If
            Dim Einstellpfad As String = SettingsVerzeichnis.FullName & "\" & dateiname & ".xml"
            xmlEinstellungsdatei.Save(Einstellpfad)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every file in the import settings folder by name without its extension, whatever that
    ''' extension is; a missing folder returns an empty list.
    ''' </summary>
    Public Function DateiimportEinstellungenAuflisten() As List(Of String)
        Dim Einstellungenlist As New List(Of String)
        Try

            Dim EinstellungsDir As New DirectoryInfo(My.Settings.OrdnerStamm & My.Settings.OrdnerSettings & My.Settings.OrdnerImporteinstellungendateien)
            Dim Einstllfiles() As FileInfo = EinstellungsDir.GetFiles()
            For Each Einstellungsdatei As FileInfo In Einstllfiles

                Einstellungenlist.Add(Replace(Einstellungsdatei.Name, Einstellungsdatei.Extension, ""))
            Next


        Catch
            Einstellungenlist.Clear()
        End Try
        Return Einstellungenlist
    End Function

    ''' <summary>
    ''' Deletes the named profile if present; a missing file or a failed delete is ignored.
    ''' </summary>
    Public Sub DateiImportEinstellungsdateiLoeschen(ByVal DateiName As String)
        Try
            Dim Einstellungsdatei1 As New FileInfo(My.Settings.OrdnerStamm & My.Settings.OrdnerSettings & My.Settings.OrdnerImporteinstellungendateien & "\" & DateiName & ".xml")
            If Einstellungsdatei1.Exists = True Then Einstellungsdatei1.Delete()

        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Writes the article list as XML and reports the outcome as the strings "true" or "false", not
    ''' as a Boolean, so callers must compare text. Each article becomes nine child elements;
    ''' numeric values such as Menge are written by LINQ to XML in culture-invariant form, for
    ''' example 2.5 as "2.5", and a Nothing value gives an empty element.
    ''' </summary>
    Public Function XMLDateiexportVamosVersionEins(ByVal artikelList As List(Of Artikel), ByVal DateiSpeicherort As String) As String
        XMLDateiexportVamosVersionEins = "false"
        Try
            Dim Artikelliste As New XElement("Artikelliste")


            For Each artikel As Artikel In artikelList

                Dim Artikelelement As New XElement("Artikel")
                Artikelelement.Add(New XElement("BELSAROArtikelnummer", artikel.BELSAROArtikelnummer))
                Artikelelement.Add(New XElement("Produzentenartikelnummer", artikel.Lieferantenartikelnummer))
                Artikelelement.Add(New XElement("EigeneArtikelnummer", artikel.EigeneArtikelnummer))
                Artikelelement.Add(New XElement("EAN", artikel.EAN))
                Artikelelement.Add(New XElement("Bezeichnung", artikel.Bezeichnung))
                Artikelelement.Add(New XElement("Bestellmenge", artikel.Menge))
                Artikelelement.Add(New XElement("Verpackungseinheit", artikel.VPE))
                Artikelelement.Add(New XElement("Mengeneinheit", artikel.Mengeneinheit))
                Artikelelement.Add(New XElement("Artikelkennzeichen", artikel.Artikelkennzeichen))

                Artikelliste.Add(Artikelelement)

            Next

            ' Only ExportformatVersion 1.1 and Exportname distinguish this file from
            ' XMLDateiexportCANTORVersionEins, which writes the same article elements.
            Dim xmlEinstellungsdatei As New XDocument(
            New XDeclaration("1.0", "UTF-8", "yes"),
                    New XElement("root",
                            New XAttribute("ProductName", My.Application.Info.ProductName),
                            New XAttribute("ApplicationVersion", My.Application.Info.Version),
                            New XAttribute("Creators", "BELSARO Deutschland GmbH"),
                            New XAttribute("ExportformatVersion", "1.1"),
                            New XAttribute("Exportname", "easyScan-Vamos-XML"),
                    Artikelliste
                    )
            )

            ' Save replaces any existing file at DateiSpeicherort.
            xmlEinstellungsdatei.Save(DateiSpeicherort)
            XMLDateiexportVamosVersionEins = "true"
        Catch ex As Exception
            XMLDateiexportVamosVersionEins = "false"
        End Try

    End Function

    ''' <summary>
    ''' Builds an order from the article list plus Startform's current field values and writes it
    ''' with OpenTrans_1_0_Order.WriteXMLFile, returning "true" or "false" as text. Delivery address
    ''' fields are copied only when their text box is non-empty, otherwise the order keeps whatever
    ''' the class set; the country is always DE.
    ''' </summary>
    Public Function XMLDateiexportVamosVersionOpenTrans(ByVal artikelList As List(Of Artikel), ByVal DateiSpeicherort As String) As String
        XMLDateiexportVamosVersionOpenTrans = "false"
        Try
            Dim artikelliste As List(Of Artikel) = artikelList
            Dim Teillieferung As String = "TRUE"
            ' Partial delivery is passed to the constructor as the text TRUE or FALSE and is set
            ' again below as a Boolean through TeillieferungErlauben.
            If Startform.CheckBoxTeillieferung.Checked = True Then Teillieferung = "TRUE" Else Teillieferung = "FALSE"
            Dim aufrtag As New OpenTrans_1_0_Order(Startform.TextBoxKommission.Text, "01", BELSAROKundennummer, Startform.LabelKostenstelle.Text, artikelliste, "easyscan", Teillieferung)

            ' DateTimePicker.Value is a DateTime, which IsDate accepts, so the start and end of
            ' the delivery window are both set to the picked date on every call.
            If IsDate(Startform.DateTimePickerWunschLiefertermin.Value) Then
                aufrtag.DELIVERY_START_DATE = Startform.DateTimePickerWunschLiefertermin.Value
                aufrtag.DELIVERY_END_DATE = Startform.DateTimePickerWunschLiefertermin.Value
            End If
            If Startform.TextBoxAuftragsbemerkung.Text.Length > 0 Then
                aufrtag.OrderInfo1 = Startform.TextBoxAuftragsbemerkung.Text
            End If

            If Startform.TextBoxLiefName1.Text.Length > 0 Then
                aufrtag.LiefadrName1 = Startform.TextBoxLiefName1.Text
            End If
            If Startform.TextBoxLiefName2.Text.Length > 0 Then
                aufrtag.LiefadrName2 = Startform.TextBoxLiefName2.Text
            End If
            If Startform.TextBoxLiefStr.Text.Length > 0 Then
                aufrtag.LiefadrStrasse = Startform.TextBoxLiefStr.Text
            End If
            If Startform.TextBoxLiefPLZ.Text.Length > 0 Then
                aufrtag.LiefadrPLZ = Startform.TextBoxLiefPLZ.Text
            End If
            If Startform.TextBoxLiefOrt.Text.Length > 0 Then
                aufrtag.LiefadrOrt = Startform.TextBoxLiefOrt.Text
            End If
            aufrtag.LiefadrLand = "DE"
            If Startform.TextBoxKontaktName.Text.Length > 0 Then
                aufrtag.LiefAdrKontaktName = Startform.TextBoxKontaktName.Text
            End If
            If Startform.TextBoxLiefTel.Text.Length > 0 Then
                aufrtag.LiefAdrKontaktTel = Startform.TextBoxLiefTel.Text
            End If
            aufrtag.Lieferart = String.Empty
            ' Tour gives delivery type 1, parcel service 12, and neither leaves it empty; if both
            ' were checked, the later parcel assignment wins.
            If Startform.RadioButtonTour.Checked = True Then aufrtag.Lieferart = "1"
            If Startform.RadioButtonPaketdienst.Checked = True Then aufrtag.Lieferart = "12"
            aufrtag.TeillieferungErlauben = Startform.CheckBoxTeillieferung.Checked

            aufrtag.WriteXMLFile(DateiSpeicherort)
            XMLDateiexportVamosVersionOpenTrans = "true"
        Catch ex As Exception
            XMLDateiexportVamosVersionOpenTrans = "false"
        End Try

    End Function

    Public Function XMLDateiexportCANTORVersionEins(ByVal artikelList As List(Of Artikel), ByVal DateiSpeicherort As String) As String
        XMLDateiexportCANTORVersionEins = "false"
        Try
            Dim Artikelliste As New XElement("Artikelliste")


            For Each artikel As Artikel In artikelList

                Dim Artikelelement As New XElement("Artikel")
                Artikelelement.Add(New XElement("BELSAROArtikelnummer", artikel.BELSAROArtikelnummer))
                Artikelelement.Add(New XElement("Produzentenartikelnummer", artikel.Lieferantenartikelnummer))
                Artikelelement.Add(New XElement("EigeneArtikelnummer", artikel.EigeneArtikelnummer))
                Artikelelement.Add(New XElement("EAN", artikel.EAN))
                Artikelelement.Add(New XElement("Bezeichnung", artikel.Bezeichnung))
                Artikelelement.Add(New XElement("Bestellmenge", artikel.Menge))
                Artikelelement.Add(New XElement("Verpackungseinheit", artikel.VPE))
                Artikelelement.Add(New XElement("Mengeneinheit", artikel.Mengeneinheit))
                Artikelelement.Add(New XElement("Artikelkennzeichen", artikel.Artikelkennzeichen))

                Artikelliste.Add(Artikelelement)

            Next

            Dim xmlEinstellungsdatei As New XDocument(
            New XDeclaration("1.0", "UTF-8", "yes"),
                    New XElement("root",
                            New XAttribute("ProductName", My.Application.Info.ProductName),
                            New XAttribute("ApplicationVersion", My.Application.Info.Version),
                            New XAttribute("Creators", "BELSARO Deutschland GmbH"),
                            New XAttribute("ExportformatVersion", "1.0"),
                            New XAttribute("Exportname", "easyScan-CANTOR-XML"),
                    Artikelliste
                    )
            )

            xmlEinstellungsdatei.Save(DateiSpeicherort)
            XMLDateiexportCANTORVersionEins = "true"
        Catch ex As Exception
            XMLDateiexportCANTORVersionEins = "false"
        End Try

    End Function

    ''' <summary>
    ''' Writes a semicolon-separated file: one K header with the commission text, then one P line
    ''' per article with a zero-based line counter, the article number and the quantity in
    ''' thousandths. Quantity 2.5 becomes 2500; CInt rounds to the nearest integer with ties to
    ''' even, and a value beyond Integer range throws, giving "false".
    ''' </summary>
    Public Function CSVDateiexportBDSVersionEins(ByVal artikelList As List(Of Artikel), ByVal DateiSpeicherort As String) As String
        CSVDateiexportBDSVersionEins = "false"
        Try
            Dim ZeilenZaehler As Integer = 0
            Dim InhaltDerCSVDatei As String = "K;" & Startform.TextBoxKommission.Text & ";;MS;;;;;;;;;" & vbNewLine
            For Each artikel As Artikel In artikelList
                InhaltDerCSVDatei = InhaltDerCSVDatei & "P;" & ZeilenZaehler & ";;;" & artikel.BELSAROArtikelnummer & ";;;;" & CInt(artikel.Menge * 1000) & ";0" & vbNewLine
                ZeilenZaehler = ZeilenZaehler + 1
            Next
            ' StreamWriter without an encoding writes UTF-8 and replaces an existing file;
            ' vbNewLine ends each line with CR LF.
            Dim CSVDatei1 As New StreamWriter(DateiSpeicherort)
            CSVDatei1.Write(InhaltDerCSVDatei)
            CSVDatei1.Close()
            CSVDatei1.Dispose()
            CSVDateiexportBDSVersionEins = "true"
        Catch
            CSVDateiexportBDSVersionEins = "false"
        End Try

    End Function

    Public Function CSVDateiexportBELSARO(ByVal artikelList As List(Of Artikel), ByVal DateiSpeicherort As String) As String
        CSVDateiexportBELSARO = "false"
        Try
            Dim ZeilenZaehler As Integer = 0
            ' The K line carries commission, customer number, cost centre label, the delivery
            ' address fields from Startform and today's date as yyyyMMdd. Each P line below holds
            ' a zero-based counter, article number, own number, supplier number, text and the
            ' quantity twice, formatted with three decimals in the current culture, so 2.5 becomes
            ' "2,500" under a German culture and "2.500" under an English one. Fields are written
            ' unquoted.
            Dim InhaltDerCSVDatei As String = "K;" & Startform.TextBoxKommission.Text & ";" & BELSAROKundennummer & ";" & Startform.LabelKostenstelle.Text & ";;" & Startform.TextBoxLiefName1.Text & ";" & Startform.TextBoxLiefName2.Text & ";" & Startform.TextBoxLiefStr.Text & ";" & Startform.TextBoxLiefPLZ.Text & ";" & Startform.TextBoxLiefOrt.Text & ";" & Startform.TextBoxLiefLand.Text & ";" & Now.ToString("yyyyMMdd") & ";" & vbNewLine
            For Each artikel As Artikel In artikelList
                InhaltDerCSVDatei = InhaltDerCSVDatei & "P;" & ZeilenZaehler & ";" & artikel.BELSAROArtikelnummer & ";" & artikel.EigeneArtikelnummer & ";;" & artikel.Lieferantenartikelnummer & ";" & artikel.Bezeichnung & ";;" & Format(artikel.Menge, "0.000") & ";" & Format(artikel.Menge, "0.000") & ";" & vbNewLine
                ZeilenZaehler = ZeilenZaehler + 1
            Next
            Dim CSVDatei As New StreamWriter(DateiSpeicherort)
            CSVDatei.Write(InhaltDerCSVDatei)
            CSVDatei.Close()
            CSVDatei.Dispose()

            CSVDateiexportBELSARO = "true"
        Catch
            CSVDateiexportBELSARO = "false"
        End Try

    End Function

    Public Function Excelexport(ByVal artikelList As List(Of Artikel), ByVal DateiSpeicherort As String) As String
        Excelexport = "false"
        Try
            Dim xlApp As Object = Nothing
            Dim xlWBatch As Object = Nothing
            Dim xlWSheet As Object = Nothing
            Try
                xlApp = GetObject(Nothing, "Excel.Application")
            Catch ex As Exception
                Try
                    xlApp = CreateObject("Excel.Application")
                Catch ex1 As Exception
                    MsgBox("Applikation nicht installiert!", MsgBoxStyle.Critical, "Error")
                End Try
            End Try


            xlWBatch = xlApp.Workbooks.Open("C:\temp\test.xlsx")
            xlWSheet = xlWBatch.Worksheets("Tabelle1")
            xlWSheet.Range("B12").Value = "Test"
            'PDF 0
            xlWSheet.ExportAsFixedFormat(0, "C:\Temp\" & xlWSheet.Name)
            xlWBatch.Close(True)
            xlApp.Quit()
            xlWSheet = Nothing
            xlWBatch = Nothing
            xlApp = Nothing
            GC.Collect()
            GC.WaitForFullGCComplete()
            Excelexport = "true"

        Catch
            Excelexport = "false"
        End Try

    End Function
End Module
