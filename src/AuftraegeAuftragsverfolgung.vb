' Fetches order-tracking records from a web service and turns each returned row into an
' AuftragAuftragsverfolgung object collected in listAuftraege. Every public fetch method follows
' the same path: it replaces listAuftraege with an empty list, builds a root element with one HEAD
' child whose attributes carry the account values and the query, and applies the proxy chosen in
' My.Settings to a fresh service client. It then sends the serialized XML to orderOverview, parses
' the reply and copies six attributes of each row child into a new object. The methods differ only
' in the query attributes they put on HEAD, and the paged method also stamps each row with the
' timestamp the reply reports. The list is the only shared state, and each call discards the
' previous results, so callers read listAuftraege after a method returns and before starting the
' next fetch.
Imports System.Xml
Imports System.Xml.Linq
Imports System.IO
Imports System.ServiceModel
Imports System.Web.Services
Imports System.Net.Security
Imports System.Net

''' <summary>
''' Holds the result list plus one fetch method per kind of query; apart from listAuftraege, no
''' state survives between calls.
''' </summary>
Public Class AuftraegeAuftragsverfolgung

    ''' <summary>
    ''' Public result list read by callers. Every fetch method assigns a new list here first, so a
    ''' reference a caller kept from an earlier call still shows the older results and is not
    ''' cleared.
    ''' </summary>
    Public listAuftraege As List(Of AuftragAuftragsverfolgung)

    ''' <summary>
    ''' Ensures listAuftraege is an empty list rather than Nothing before any fetch has run, so
    ''' callers can enumerate it immediately.
    ''' </summary>
    Public Sub New()

        ' Listen Arbeitsspeicher reservieren.
        listAuftraege = New List(Of AuftragAuftragsverfolgung)

    End Sub

    ''' <summary>
    ''' Requests the most recent orders, asking for up to 100 records through recordCount with an
    ''' empty timestampLastRecord. If the service call or the parsing throws, the exception leaves
    ''' this method and listAuftraege stays the empty list created at its start.
    ''' </summary>
    Public Sub AuftraegeAbrufenLetzte100()

        ' Listen Arbeitsspeicher reservieren.
        listAuftraege = New List(Of AuftragAuftragsverfolgung)

        ' All query parameters travel as attributes of a single HEAD child under this root; no
        ' other children are added to the request.
        Dim xmlElementRoot As XElement = New XElement("root")

        ' Kopfdaten erzeugen.
        Dim xmlElementHEAD As XElement = New XElement("HEAD", _
                                                      New XAttribute("webuser", BELSARO24Username), _
                                                      New XAttribute("webuserPassword", BELSARO24Userpass), _
                                                      New XAttribute("company", "BELSARO"), _
                                                      New XAttribute("countrycode", "DE"), _
                                                      New XAttribute("languageID", "DE"), _
                                                      New XAttribute("recordCount", "100"), _
                                                      New XAttribute("timestampLastRecord", ""))

        ' Kopfdaten hinzufügen.
        xmlElementRoot.Add(xmlElementHEAD)

        ' A new client is created on every call, so the proxy settings applied below affect only
        ' this request and nothing carries over to later calls.
        Dim OrderTrackingService As New ws_belsaro_lorvinix_OrderTracking.OrderTrackingService

        ' Setze den Proxy falls aktiv.
        Try

            ' Proxybetrieb prüfen.
            If My.Settings.ProxyBetriebAn = True Then

                ' Ends up holding either the system default proxy or a custom WebProxy; both
                ' branches assign it before it is handed to the client.
                Dim proxyCredential As System.Net.IWebProxy

                ' Standard Proxy verwende oder selbst einen Proxy definieren.
                If My.Settings.ProxyStandardUebernehmen = True Then

                    ' In this branch the system default proxy is used as it is; no user, password
                    ' or domain from the settings is attached to it.
                    proxyCredential = WebRequest.DefaultWebProxy

                Else

                    ' Eigene Proxy url festlegen.
                    proxyCredential = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)

                    ' Benutzerkonto setzen.
                    If My.Settings.ProxyBenutzerdatenAn = True Then

                        ' Passwort aus Einstellungen holen.
                        Dim myPW As String = String.Empty
                        ' Any exception from creating passwordcrypt or from decrypting is caught
                        ' here; the credential below is then still built with the configured user
                        ' name and an empty password.
                        Try
                            Dim pwCrypt As New passwordcrypt("PASSWORD_CRYPT_KEY")
                            ' The result of passwortentschluesseln on the ProxyPasswort setting
                            ' becomes the password of the NetworkCredential built below.
                            myPW = pwCrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            myPW = String.Empty
                        End Try

                        ' Proxy Zugangsdaten hinzufügen.
                        If My.Settings.ProxyDomaen <> "" Then

                            ' A non-empty ProxyDomaen selects the three-argument
                            ' NetworkCredential, so the domain is passed along with user and
                            ' password.
                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW, My.Settings.ProxyDomaen)

                        Else

                            ' Reached when ProxyDomaen equals the empty string; in Visual Basic,
                            ' Nothing also compares equal to "", so an unset domain lands here
                            ' too.
                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW)

                        End If

                    End If

                End If

                ' Only reached when ProxyBetriebAn is True; otherwise the client keeps its own
                ' default proxy. The empty Catch below swallows any exception from reading
                ' settings or building the proxy, so the request still goes out, but without the
                ' configured proxy.
                OrderTrackingService.Proxy = proxyCredential

            End If

        Catch

        End Try

        ' A synchronous call that sends the whole request document as one serialized XML string
        ' and returns the reply as a string. Errors from this call are not caught in this method
        ' and propagate to the caller.
        Dim responseData As String = OrderTrackingService.orderOverview(xmlElementRoot.ToString)

        ' Parses the reply text as XML. A reply that is not well-formed raises an XmlException,
        ' and a Nothing reply fails in the StringReader constructor; in both cases listAuftraege
        ' has already been emptied.
        Dim xmlElementResult As XElement = XElement.Load(XmlReader.Create(New StringReader(responseData)))

        ' A reply root without child elements leaves listAuftraege as the empty list created at
        ' the start.
        If xmlElementResult.HasElements Then

            ' Only direct row children of the reply root become orders; any other child elements,
            ' such as a HEAD in the reply, are skipped here.
            For Each myrow As XElement In xmlElementResult.Elements("row")

                Dim AuftragAuftragsverfolgung As New AuftragAuftragsverfolgung

                ' Attributes(name) yields at most one attribute, because XML forbids duplicate
                ' attribute names on one element. Each of these loops therefore runs zero or one
                ' time: a missing attribute leaves that field as the new object has it, and a
                ' present one copies its text. Example: a row with only orderNumber="A1" fills
                ' orderNumber and nothing else.
                For Each attribute As XAttribute In myrow.Attributes("customerOrderNumber")
                    AuftragAuftragsverfolgung.customerOrderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderCharacteristics")
                    AuftragAuftragsverfolgung.orderCharacteristics = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderDate")
                    AuftragAuftragsverfolgung.orderDate = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderNumber")
                    AuftragAuftragsverfolgung.orderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderState")
                    AuftragAuftragsverfolgung.orderState = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderType")
                    AuftragAuftragsverfolgung.orderType = attribute.Value
                Next

                ' Rows are appended in document order, so the list keeps the order in which the
                ' reply listed them.
                listAuftraege.Add(AuftragAuftragsverfolgung)

            Next

        End If

    End Sub

    ''' <summary>
    ''' Same flow as AuftraegeAbrufenLetzte100, with the same 100-record cap, but HEAD additionally
    ''' carries dateFrom and dateTo built from the two arguments.
    ''' </summary>
    Public Sub AuftraegeAbrufenNachDatum(ByVal startdatum As Date, ByVal enddatum As Date)

        ' Listen Arbeitsspeicher reservieren.
        listAuftraege = New List(Of AuftragAuftragsverfolgung)

        ' The yyyy-MM-dd pattern pads month and day to two digits, so day 5 of month 3 is written
        ' with -03-05 at the end. The time part of both Date arguments never reaches the request.
        Dim xmlElementRoot As XElement = New XElement("root")

        ' Kopfdaten erzeugen.
        Dim xmlElementHEAD As XElement = New XElement("HEAD", _
                                                      New XAttribute("webuser", BELSARO24Username), _
                                                      New XAttribute("webuserPassword", BELSARO24Userpass), _
                                                      New XAttribute("company", "BELSARO"), _
                                                      New XAttribute("countrycode", "DE"), _
                                                      New XAttribute("languageID", "DE"), _
                                                      New XAttribute("recordCount", "100"), _
                                                      New XAttribute("timestampLastRecord", ""), _
                                                      New XAttribute("dateFrom", startdatum.ToString("yyyy-MM-dd")), _
                                                      New XAttribute("dateTo", enddatum.ToString("yyyy-MM-dd")))

        ' Kopfdaten hinzufügen.
        xmlElementRoot.Add(xmlElementHEAD)

        ' A fresh client for this call; the proxy setup below matches the one in the other fetch
        ' methods.
        Dim OrderTrackingService As New ws_belsaro_lorvinix_OrderTracking.OrderTrackingService

        ' Setze den Proxy falls aktiv.
        Try

            ' Proxybetrieb prüfen.
            If My.Settings.ProxyBetriebAn = True Then

                ' Set by one of the two branches below before it is assigned to the client.
                Dim proxyCredential As System.Net.IWebProxy

                ' Standard Proxy verwende oder selbst einen Proxy definieren.
                If My.Settings.ProxyStandardUebernehmen = True Then

                    ' The system default proxy is taken over as it is, without credentials from
                    ' the settings.
                    proxyCredential = WebRequest.DefaultWebProxy

                Else

                    ' Eigene Proxy url festlegen.
                    proxyCredential = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)

                    ' Benutzerkonto setzen.
                    If My.Settings.ProxyBenutzerdatenAn = True Then

                        ' Passwort aus Einstellungen holen.
                        Dim myPW As String = String.Empty
                        ' A failed decryption falls back to an empty password instead of aborting
                        ' the proxy setup.
                        Try
                            Dim pwCrypt As New passwordcrypt("PASSWORD_CRYPT_KEY")
                            myPW = pwCrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            myPW = String.Empty
                        End Try

                        ' Proxy Zugangsdaten hinzufügen.
                        If My.Settings.ProxyDomaen <> "" Then

                            ' The domain variant of NetworkCredential is used only when
                            ' ProxyDomaen is non-empty.
                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW, My.Settings.ProxyDomaen)

                        Else

                            ' For an empty or unset ProxyDomaen, the credential carries only user
                            ' and password.
                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW)

                        End If

                    End If

                End If

                ' If anything above throws, the empty Catch skips this assignment and the client
                ' keeps its default proxy.
                OrderTrackingService.Proxy = proxyCredential

            End If

        Catch

        End Try

        ' The reply is handled exactly as in the other fetch methods; exceptions from the call
        ' propagate.
        Dim responseData As String = OrderTrackingService.orderOverview(xmlElementRoot.ToString)

        ' Malformed reply text throws here, leaving listAuftraege empty.
        Dim xmlElementResult As XElement = XElement.Load(XmlReader.Create(New StringReader(responseData)))

        ' No child elements in the reply means no orders for the requested range.
        If xmlElementResult.HasElements Then

            ' Each direct row child becomes one list entry; attributes missing on a row leave the
            ' matching field untouched.
            For Each myrow As XElement In xmlElementResult.Elements("row")

                Dim AuftragAuftragsverfolgung As New AuftragAuftragsverfolgung

                For Each attribute As XAttribute In myrow.Attributes("customerOrderNumber")
                    AuftragAuftragsverfolgung.customerOrderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderCharacteristics")
                    AuftragAuftragsverfolgung.orderCharacteristics = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderDate")
                    AuftragAuftragsverfolgung.orderDate = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderNumber")
                    AuftragAuftragsverfolgung.orderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderState")
                    AuftragAuftragsverfolgung.orderState = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderType")
                    AuftragAuftragsverfolgung.orderType = attribute.Value
                Next

                ' Entries keep the order of the rows in the reply.
                listAuftraege.Add(AuftragAuftragsverfolgung)

            Next

        End If

    End Sub

    ''' <summary>
    ''' Requests open items: HEAD carries type="openItems" in place of recordCount and
    ''' timestampLastRecord, so this request sends no record cap. The rest of the flow, including
    ''' the proxy handling and the row mapping, matches the other methods.
    ''' </summary>
    Public Sub AuftraegeAbrufenAlleOffenen()

        ' Listen Arbeitsspeicher reservieren.
        listAuftraege = New List(Of AuftragAuftragsverfolgung)

        ' The type attribute is the only query parameter of this request.
        Dim xmlElementRoot As XElement = New XElement("root")

        ' Kopfdaten erzeugen.
        Dim xmlElementHEAD As XElement = New XElement("HEAD", _
                                                      New XAttribute("webuser", BELSARO24Username), _
                                                      New XAttribute("webuserPassword", BELSARO24Userpass), _
                                                      New XAttribute("company", "BELSARO"), _
                                                      New XAttribute("countrycode", "DE"), _
                                                      New XAttribute("languageID", "DE"), _
                                                      New XAttribute("type", "openItems"))

        ' Kopfdaten hinzufügen.
        xmlElementRoot.Add(xmlElementHEAD)

        ' A new client per call, configured with the same proxy rules as the other methods.
        Dim OrderTrackingService As New ws_belsaro_lorvinix_OrderTracking.OrderTrackingService

        ' Setze den Proxy falls aktiv.
        Try

            ' Proxybetrieb prüfen.
            If My.Settings.ProxyBetriebAn = True Then

                ' Receives either the default proxy or a custom one built from Proxyadresse and
                ' ProxyPort.
                Dim proxyCredential As System.Net.IWebProxy

                ' Standard Proxy verwende oder selbst einen Proxy definieren.
                If My.Settings.ProxyStandardUebernehmen = True Then

                    proxyCredential = WebRequest.DefaultWebProxy

                Else

                    ' Eigene Proxy url festlegen.
                    proxyCredential = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)

                    ' Benutzerkonto setzen.
                    If My.Settings.ProxyBenutzerdatenAn = True Then

                        ' Passwort aus Einstellungen holen.
                        Dim myPW As String = String.Empty
                        ' Exceptions from passwordcrypt are swallowed, and the password becomes
                        ' empty.
                        Try
                            Dim pwCrypt As New passwordcrypt("PASSWORD_CRYPT_KEY")
                            myPW = pwCrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            myPW = String.Empty
                        End Try

                        ' Proxy Zugangsdaten hinzufügen.
                        If My.Settings.ProxyDomaen <> "" Then

                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW, My.Settings.ProxyDomaen)

                        Else

                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW)

                        End If

                    End If

                End If

                ' Skipped when the proxy setup throws, because the surrounding Catch is empty.
                OrderTrackingService.Proxy = proxyCredential

            End If

        Catch

        End Try

        ' Any failure of the service call reaches the caller, with listAuftraege already reset.
        Dim responseData As String = OrderTrackingService.orderOverview(xmlElementRoot.ToString)

        ' The reply string must be well-formed XML, or XElement.Load throws.
        Dim xmlElementResult As XElement = XElement.Load(XmlReader.Create(New StringReader(responseData)))

        If xmlElementResult.HasElements Then

            ' Only direct row children are mapped; other children are ignored.
            For Each myrow As XElement In xmlElementResult.Elements("row")

                Dim AuftragAuftragsverfolgung As New AuftragAuftragsverfolgung

                For Each attribute As XAttribute In myrow.Attributes("customerOrderNumber")
                    AuftragAuftragsverfolgung.customerOrderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderCharacteristics")
                    AuftragAuftragsverfolgung.orderCharacteristics = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderDate")
                    AuftragAuftragsverfolgung.orderDate = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderNumber")
                    AuftragAuftragsverfolgung.orderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderState")
                    AuftragAuftragsverfolgung.orderState = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderType")
                    AuftragAuftragsverfolgung.orderType = attribute.Value
                Next

                ' One entry per row, in reply order.
                listAuftraege.Add(AuftragAuftragsverfolgung)

            Next

        End If

    End Sub

    ''' <summary>
    ''' Requests the next delivery: HEAD carries type="nextDelivery" and, like the open-items query,
    ''' no recordCount or timestampLastRecord. Proxy handling and row mapping match the other
    ''' methods.
    ''' </summary>
    Public Sub AuftraegeAbrufenNaechsteAuslieferung()

        ' Listen Arbeitsspeicher reservieren.
        listAuftraege = New List(Of AuftragAuftragsverfolgung)

        ' As in AuftraegeAbrufenAlleOffenen, the type attribute alone selects what the reply
        ' contains.
        Dim xmlElementRoot As XElement = New XElement("root")

        ' Kopfdaten erzeugen.
        Dim xmlElementHEAD As XElement = New XElement("HEAD", _
                                                      New XAttribute("webuser", BELSARO24Username), _
                                                      New XAttribute("webuserPassword", BELSARO24Userpass), _
                                                      New XAttribute("company", "BELSARO"), _
                                                      New XAttribute("countrycode", "DE"), _
                                                      New XAttribute("languageID", "DE"), _
                                                      New XAttribute("type", "nextDelivery"))

        ' Kopfdaten hinzufügen.
        xmlElementRoot.Add(xmlElementHEAD)

        ' Created per call, so the proxy chosen below applies to this request only.
        Dim OrderTrackingService As New ws_belsaro_lorvinix_OrderTracking.OrderTrackingService

        ' Setze den Proxy falls aktiv.
        Try

            ' Proxybetrieb prüfen.
            If My.Settings.ProxyBetriebAn = True Then

                ' Holds the proxy chosen by ProxyStandardUebernehmen.
                Dim proxyCredential As System.Net.IWebProxy

                ' Standard Proxy verwende oder selbst einen Proxy definieren.
                If My.Settings.ProxyStandardUebernehmen = True Then

                    proxyCredential = WebRequest.DefaultWebProxy

                Else

                    ' Eigene Proxy url festlegen.
                    proxyCredential = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)

                    ' Benutzerkonto setzen.
                    If My.Settings.ProxyBenutzerdatenAn = True Then

                        ' Passwort aus Einstellungen holen.
                        Dim myPW As String = String.Empty
                        ' Decryption errors lead to an empty password rather than an exception.
                        Try
                            Dim pwCrypt As New passwordcrypt("PASSWORD_CRYPT_KEY")
                            myPW = pwCrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            myPW = String.Empty
                        End Try

                        ' Proxy Zugangsdaten hinzufügen.
                        If My.Settings.ProxyDomaen <> "" Then

                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW, My.Settings.ProxyDomaen)

                        Else

                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW)

                        End If

                    End If

                End If

                ' Not reached when ProxyBetriebAn is False or when the setup above threw.
                OrderTrackingService.Proxy = proxyCredential

            End If

        Catch

        End Try

        ' Errors from the service are not handled here and leave the method.
        Dim responseData As String = OrderTrackingService.orderOverview(xmlElementRoot.ToString)

        ' Parsing failures also leave the method, with an empty listAuftraege.
        Dim xmlElementResult As XElement = XElement.Load(XmlReader.Create(New StringReader(responseData)))

        If xmlElementResult.HasElements Then

            ' Each direct row child yields one AuftragAuftragsverfolgung.
            For Each myrow As XElement In xmlElementResult.Elements("row")

                Dim AuftragAuftragsverfolgung As New AuftragAuftragsverfolgung

                For Each attribute As XAttribute In myrow.Attributes("customerOrderNumber")
                    AuftragAuftragsverfolgung.customerOrderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderCharacteristics")
                    AuftragAuftragsverfolgung.orderCharacteristics = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderDate")
                    AuftragAuftragsverfolgung.orderDate = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderNumber")
                    AuftragAuftragsverfolgung.orderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderState")
                    AuftragAuftragsverfolgung.orderState = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderType")
                    AuftragAuftragsverfolgung.orderType = attribute.Value
                Next

                ' Appended in the order the rows appear in the reply.
                listAuftraege.Add(AuftragAuftragsverfolgung)

            Next

        End If

    End Sub

    ''' <summary>
    ''' Searches by the text passed in kommissionstext, sent as the headerText attribute together
    ''' with the 100-record cap. Passing Nothing makes the XAttribute constructor throw
    ''' ArgumentNullException before any request is sent; an empty string is sent as an empty
    ''' attribute.
    ''' </summary>
    Public Sub AuftraegeAbrufenNachKommission(ByVal kommissionstext As String)

        ' Listen Arbeitsspeicher reservieren.
        listAuftraege = New List(Of AuftragAuftragsverfolgung)

        ' kommissionstext goes into an attribute value, and LINQ to XML escapes characters such as
        ' quotes or ampersands when the root is serialized.
        Dim xmlElementRoot As XElement = New XElement("root")

        ' Kopfdaten erzeugen.
        Dim xmlElementHEAD As XElement = New XElement("HEAD", _
                                                      New XAttribute("webuser", BELSARO24Username), _
                                                      New XAttribute("webuserPassword", BELSARO24Userpass), _
                                                      New XAttribute("company", "BELSARO"), _
                                                      New XAttribute("countrycode", "DE"), _
                                                      New XAttribute("languageID", "DE"), _
                                                      New XAttribute("recordCount", "100"), _
                                                      New XAttribute("timestampLastRecord", ""), _
                                                      New XAttribute("headerText", kommissionstext))

        ' Kopfdaten hinzufügen.
        xmlElementRoot.Add(xmlElementHEAD)

        ' A new client for this call; the proxy rules match the other fetch methods.
        Dim OrderTrackingService As New ws_belsaro_lorvinix_OrderTracking.OrderTrackingService

        ' Setze den Proxy falls aktiv.
        Try

            ' Proxybetrieb prüfen.
            If My.Settings.ProxyBetriebAn = True Then

                ' Filled by the default-proxy branch or by the custom WebProxy branch.
                Dim proxyCredential As System.Net.IWebProxy

                ' Standard Proxy verwende oder selbst einen Proxy definieren.
                If My.Settings.ProxyStandardUebernehmen = True Then

                    proxyCredential = WebRequest.DefaultWebProxy

                Else

                    ' Eigene Proxy url festlegen.
                    proxyCredential = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)

                    ' Benutzerkonto setzen.
                    If My.Settings.ProxyBenutzerdatenAn = True Then

                        ' Passwort aus Einstellungen holen.
                        Dim myPW As String = String.Empty
                        ' On any exception from passwordcrypt, the credential gets an empty
                        ' password.
                        Try
                            Dim pwCrypt As New passwordcrypt("PASSWORD_CRYPT_KEY")
                            myPW = pwCrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            myPW = String.Empty
                        End Try

                        ' Proxy Zugangsdaten hinzufügen.
                        If My.Settings.ProxyDomaen <> "" Then

                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW, My.Settings.ProxyDomaen)

                        Else

                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW)

                        End If

                    End If

                End If

                ' An exception anywhere in the proxy setup skips this line through the empty
                ' Catch.
                OrderTrackingService.Proxy = proxyCredential

            End If

        Catch

        End Try

        ' The service call runs synchronously; its exceptions reach the caller.
        Dim responseData As String = OrderTrackingService.orderOverview(xmlElementRoot.ToString)

        ' A reply that is not valid XML throws here.
        Dim xmlElementResult As XElement = XElement.Load(XmlReader.Create(New StringReader(responseData)))

        If xmlElementResult.HasElements Then

            ' Only direct row children become orders.
            For Each myrow As XElement In xmlElementResult.Elements("row")

                Dim AuftragAuftragsverfolgung As New AuftragAuftragsverfolgung

                For Each attribute As XAttribute In myrow.Attributes("customerOrderNumber")
                    AuftragAuftragsverfolgung.customerOrderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderCharacteristics")
                    AuftragAuftragsverfolgung.orderCharacteristics = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderDate")
                    AuftragAuftragsverfolgung.orderDate = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderNumber")
                    AuftragAuftragsverfolgung.orderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderState")
                    AuftragAuftragsverfolgung.orderState = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderType")
                    AuftragAuftragsverfolgung.orderType = attribute.Value
                Next

                ' Entries are added in reply order.
                listAuftraege.Add(AuftragAuftragsverfolgung)

            Next

        End If

    End Sub

    ''' <summary>
    ''' Searches by item number: artikelnummertext is sent as the articleId attribute, with
    ''' recordCount 100 and an empty timestampLastRecord. A Nothing argument makes XAttribute throw
    ''' before any request is made.
    ''' </summary>
    Public Sub AuftraegeAbrufenNachArtikelnummer(ByVal artikelnummertext As String)

        ' Listen Arbeitsspeicher reservieren.
        listAuftraege = New List(Of AuftragAuftragsverfolgung)

        ' As in the other searches, the single search value is just one more HEAD attribute.
        Dim xmlElementRoot As XElement = New XElement("root")

        ' Kopfdaten erzeugen.
        Dim xmlElementHEAD As XElement = New XElement("HEAD", _
                                                      New XAttribute("webuser", BELSARO24Username), _
                                                      New XAttribute("webuserPassword", BELSARO24Userpass), _
                                                      New XAttribute("company", "BELSARO"), _
                                                      New XAttribute("countrycode", "DE"), _
                                                      New XAttribute("languageID", "DE"), _
                                                      New XAttribute("recordCount", "100"), _
                                                      New XAttribute("timestampLastRecord", ""), _
                                                      New XAttribute("articleId", artikelnummertext))

        ' Kopfdaten hinzufügen.
        xmlElementRoot.Add(xmlElementHEAD)

        ' Client per call; the proxy setup below is the shared pattern.
        Dim OrderTrackingService As New ws_belsaro_lorvinix_OrderTracking.OrderTrackingService

        ' Setze den Proxy falls aktiv.
        Try

            ' Proxybetrieb prüfen.
            If My.Settings.ProxyBetriebAn = True Then

                ' Assigned in either branch before it reaches the client.
                Dim proxyCredential As System.Net.IWebProxy

                ' Standard Proxy verwende oder selbst einen Proxy definieren.
                If My.Settings.ProxyStandardUebernehmen = True Then

                    proxyCredential = WebRequest.DefaultWebProxy

                Else

                    ' Eigene Proxy url festlegen.
                    proxyCredential = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)

                    ' Benutzerkonto setzen.
                    If My.Settings.ProxyBenutzerdatenAn = True Then

                        ' Passwort aus Einstellungen holen.
                        Dim myPW As String = String.Empty
                        ' An empty password is used when decryption throws.
                        Try
                            Dim pwCrypt As New passwordcrypt("PASSWORD_CRYPT_KEY")
                            myPW = pwCrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            myPW = String.Empty
                        End Try

                        ' Proxy Zugangsdaten hinzufügen.
                        If My.Settings.ProxyDomaen <> "" Then

                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW, My.Settings.ProxyDomaen)

                        Else

                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW)

                        End If

                    End If

                End If

                ' Not reached when proxy mode is off or when the setup threw.
                OrderTrackingService.Proxy = proxyCredential

            End If

        Catch

        End Try

        ' Failures of this call are not caught and propagate to the caller.
        Dim responseData As String = OrderTrackingService.orderOverview(xmlElementRoot.ToString)

        ' Parses the reply; malformed text throws an XmlException.
        Dim xmlElementResult As XElement = XElement.Load(XmlReader.Create(New StringReader(responseData)))

        If xmlElementResult.HasElements Then

            ' Rows are read only from the direct children of the reply root.
            For Each myrow As XElement In xmlElementResult.Elements("row")

                Dim AuftragAuftragsverfolgung As New AuftragAuftragsverfolgung

                For Each attribute As XAttribute In myrow.Attributes("customerOrderNumber")
                    AuftragAuftragsverfolgung.customerOrderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderCharacteristics")
                    AuftragAuftragsverfolgung.orderCharacteristics = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderDate")
                    AuftragAuftragsverfolgung.orderDate = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderNumber")
                    AuftragAuftragsverfolgung.orderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderState")
                    AuftragAuftragsverfolgung.orderState = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderType")
                    AuftragAuftragsverfolgung.orderType = attribute.Value
                Next

                ' Appended in reply order.
                listAuftraege.Add(AuftragAuftragsverfolgung)

            Next

        End If

    End Sub

    ''' <summary>
    ''' Fetches orders in pages of 20. The argument is either the literal "start" for the first page
    ''' or a timestamp to continue from. Every returned row is stamped with the timestamp that the
    ''' reply's HEAD reports.
    ''' </summary>
    Public Sub AuftraegeAbrufen20Schritt(ByVal _timestampLastRecord As String)

        ' Listen Arbeitsspeicher reservieren.
        listAuftraege = New List(Of AuftragAuftragsverfolgung)

        Dim xmlElementRoot As XElement = New XElement("root")

        ' Kopfdaten erzeugen.
        Dim xmlElementHEAD As XElement
        ' Example: "start" sends timestampLastRecord="", while any other value is sent unchanged,
        ' so "" and "start" produce the same request. A Nothing argument is not equal to "start"
        ' and makes XAttribute throw.
        If _timestampLastRecord <> "start" Then

            xmlElementHEAD = New XElement("HEAD", _
                                                           New XAttribute("webuser", BELSARO24Username), _
                                                           New XAttribute("webuserPassword", BELSARO24Userpass), _
                                                           New XAttribute("company", "BELSARO"), _
                                                           New XAttribute("countrycode", "DE"), _
                                                           New XAttribute("languageID", "DE"), _
                                                           New XAttribute("recordCount", "20"), _
                                                           New XAttribute("timestampLastRecord", _timestampLastRecord))

        Else

            ' First-page request: identical to the branch above except that the timestamp
            ' attribute is empty.
            xmlElementHEAD = New XElement("HEAD", _
                                                           New XAttribute("webuser", BELSARO24Username), _
                                                           New XAttribute("webuserPassword", BELSARO24Userpass), _
                                                           New XAttribute("company", "BELSARO"), _
                                                           New XAttribute("countrycode", "DE"), _
                                                           New XAttribute("languageID", "DE"), _
                                                           New XAttribute("recordCount", "20"), _
                                                           New XAttribute("timestampLastRecord", ""))

        End If

        ' Kopfdaten hinzufügen.
        xmlElementRoot.Add(xmlElementHEAD)

        ' A fresh client per page request, with the shared proxy rules applied below.
        Dim OrderTrackingService As New ws_belsaro_lorvinix_OrderTracking.OrderTrackingService

        ' Setze den Proxy falls aktiv.
        Try

            ' Proxybetrieb prüfen.
            If My.Settings.ProxyBetriebAn = True Then

                ' Holds the proxy chosen by ProxyStandardUebernehmen.
                Dim proxyCredential As System.Net.IWebProxy

                ' Standard Proxy verwende oder selbst einen Proxy definieren.
                If My.Settings.ProxyStandardUebernehmen = True Then

                    proxyCredential = WebRequest.DefaultWebProxy

                Else

                    ' Eigene Proxy url festlegen.
                    proxyCredential = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)

                    ' Benutzerkonto setzen.
                    If My.Settings.ProxyBenutzerdatenAn = True Then

                        ' Passwort aus Einstellungen holen.
                        Dim myPW As String = String.Empty
                        ' Decryption errors lead to an empty password.
                        Try
                            Dim pwCrypt As New passwordcrypt("PASSWORD_CRYPT_KEY")
                            myPW = pwCrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            myPW = String.Empty
                        End Try

                        ' Proxy Zugangsdaten hinzufügen.
                        If My.Settings.ProxyDomaen <> "" Then

                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW, My.Settings.ProxyDomaen)

                        Else

                            proxyCredential.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, myPW)

                        End If

                    End If

                End If

                ' Skipped when the proxy setup throws.
                OrderTrackingService.Proxy = proxyCredential

            End If

        Catch

        End Try

        ' The page request itself; its exceptions propagate, leaving listAuftraege empty.
        Dim responseData As String = OrderTrackingService.orderOverview(xmlElementRoot.ToString)

        ' Parsing must succeed before any timestamp or row is read.
        Dim xmlElementResult As XElement = XElement.Load(XmlReader.Create(New StringReader(responseData)))

        If xmlElementResult.HasElements Then

            ' Starts empty, so rows carry "" when the reply has no HEAD or no timestampLastRecord
            ' attribute.
            Dim mytimestampLastRecord As String = ""

            ' The reply HEAD is read before the rows. If several HEAD elements carry the
            ' attribute, the last one wins.
            For Each myHead As XElement In xmlElementResult.Elements("HEAD")
                For Each attribute As XAttribute In myHead.Attributes("timestampLastRecord")
                    mytimestampLastRecord = attribute.Value
                Next
            Next

            ' Rows are mapped regardless of where they appear relative to HEAD, because the
            ' timestamp was already read.
            For Each myrow As XElement In xmlElementResult.Elements("row")

                ' Neuen Datensatz erzeugen.
                Dim AuftragAuftragsverfolgung As New AuftragAuftragsverfolgung

                For Each attribute As XAttribute In myrow.Attributes("customerOrderNumber")
                    AuftragAuftragsverfolgung.customerOrderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderCharacteristics")
                    AuftragAuftragsverfolgung.orderCharacteristics = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderDate")
                    AuftragAuftragsverfolgung.orderDate = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderNumber")
                    AuftragAuftragsverfolgung.orderNumber = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderState")
                    AuftragAuftragsverfolgung.orderState = attribute.Value
                Next

                For Each attribute As XAttribute In myrow.Attributes("orderType")
                    AuftragAuftragsverfolgung.orderType = attribute.Value
                Next

                ' Every row on this page gets the same timestamp from the reply HEAD, which is the
                ' value a following call can pass back as _timestampLastRecord.
                AuftragAuftragsverfolgung.timestampLastRecord = mytimestampLastRecord

                ' Appended in reply order; a page holds as many entries as the reply has row
                ' children.
                listAuftraege.Add(AuftragAuftragsverfolgung)

            Next

        End If

    End Sub

End Class
