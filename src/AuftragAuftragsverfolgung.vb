''' <summary>
''' Holds one order's header values as text and, on request, loads its line items from an order
''' tracking web service into Positionsliste. AuftragDetailsAbrufen builds an XML request whose HEAD
''' element carries the web user credentials from common plus either a query type or this object's
''' orderNumber. It can route the service client through a proxy taken from the application
''' settings, then sends the request. Each "row" element of the reply becomes one
''' AuftragspositionenAuftragsverfolgung. The header fields are never filled from the reply; only
''' orderNumber is read, for the request.
''' </summary>
Public Class AuftragAuftragsverfolgung

    ''' <summary>
    ''' All header values are kept as plain strings; the default constructor empties them through
    ''' clear.
    ''' </summary>
    Public customerOrderNumber As String = String.Empty
    Public orderCharacteristics As String = String.Empty
    Public orderDate As String = String.Empty
    Public orderNumber As String = String.Empty
    Public orderState As String = String.Empty
    Public orderType As String = String.Empty
    Public timestampLastRecord As String = String.Empty


    ''' <summary>
    ''' Filled only by AuftragDetailsAbrufen; the parameterized constructor does not create it, so
    ''' on such an object it stays Nothing until clear or AuftragDetailsAbrufen runs.
    ''' </summary>
    Public Positionsliste As List(Of AuftragspositionenAuftragsverfolgung)

    ''' <summary>
    ''' Replaces Positionsliste with a new empty list rather than emptying the old one, so a list a
    ''' caller obtained earlier keeps its items.
    ''' </summary>
    Sub clear()
        customerOrderNumber = String.Empty
        orderCharacteristics = String.Empty
        orderDate = String.Empty
        orderNumber = String.Empty
        orderState = String.Empty
        orderType = String.Empty
        timestampLastRecord = String.Empty
        Positionsliste = New List(Of AuftragspositionenAuftragsverfolgung)
    End Sub
    Public Sub New()
        clear()
    End Sub
    ''' <summary>
    ''' Copies the seven values one to one; Positionsliste is left unset here.
    ''' </summary>
    Public Sub New(ByVal _customerOrderNumber As String, ByVal _orderCharacteristics As String, ByVal _orderDate As String, ByVal _orderNumber As String, ByVal _orderState As String, ByVal _orderType As String, ByVal _timestampLastRecord As String)

        customerOrderNumber = _customerOrderNumber
        orderCharacteristics = _orderCharacteristics
        orderDate = _orderDate
        orderNumber = _orderNumber
        orderState = _orderState
        orderType = _orderType
        timestampLastRecord = _timestampLastRecord

    End Sub
    ''' <summary>
    ''' Replaces Positionsliste with a fresh list on every call, so positions never accumulate
    ''' across calls.
    ''' </summary>
    Sub AuftragDetailsAbrufen(ByVal typ As String)

        ' PositionsObjekt instanziieren!
        Positionsliste = New List(Of AuftragspositionenAuftragsverfolgung)


        Dim rootx As New XElement("root")

        ' "naechsteAuslieferung" requests type nextDelivery and "offenePositionen" requests
        ' openItems, neither tied to an order; any other value, including an empty string,
        ' requests the single order named by the orderNumber field, which must therefore be set
        ' before calling.
        Select Case typ
            Case "naechsteAuslieferung"
                rootx.Add(New XElement("HEAD", _
                                       New XAttribute("webuser", common.BELSARO24Username), _
                                       New XAttribute("webuserPassword", common.BELSARO24Userpass), _
                                       New XAttribute("company", "BELSARO"), _
                                       New XAttribute("countrycode", "DE"), _
                                       New XAttribute("languageID", "DE"), _
                                       New XAttribute("type", "nextDelivery")))
            Case "offenePositionen"
                rootx.Add(New XElement("HEAD", _
                                        New XAttribute("webuser", common.BELSARO24Username), _
                                        New XAttribute("webuserPassword", common.BELSARO24Userpass), _
                                         New XAttribute("company", "BELSARO"), _
                                        New XAttribute("countrycode", "DE"), _
                                        New XAttribute("languageID", "DE"), _
                                        New XAttribute("type", "openItems")))

            Case Else
                rootx.Add(New XElement("HEAD", _
                                       New XAttribute("webuser", common.BELSARO24Username), _
                                       New XAttribute("webuserPassword", common.BELSARO24Userpass), _
                                       New XAttribute("company", "BELSARO"), _
                                       New XAttribute("countrycode", "DE"), _
                                       New XAttribute("languageID", "DE"), _
                                       New XAttribute("orderNumber", orderNumber)))
        End Select

        Dim ofbws As New ws_belsaro_lorvinix_OrderTracking.OrderTrackingService

        ' ist ein Proxy Eintrag vorhanden ?
        Try
            ' Any exception while building the proxy is caught and ignored, so the request then
            ' goes out without the proxy being assigned.
            If My.Settings.ProxyBetriebAn Then
                Dim myProxy As Net.IWebProxy
                If My.Settings.ProxyStandardUebernehmen Then
                    ' The system default proxy is used as is; no credentials from the settings are
                    ' attached in this branch.
                    myProxy = System.Net.WebRequest.DefaultWebProxy
                Else
                    myProxy = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                    If My.Settings.ProxyBenutzerdatenAn Then
                        Dim pwort As String = String.Empty
                        Try
                            ' If decrypting the stored proxy password throws, an empty password is
                            ' used and credentials are still attached.
                            Dim pwc As New passwordcrypt("PASSWORD_CRYPT_KEY")
                            pwort = pwc.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            pwort = String.Empty
                        End Try

                        ' The domain overload is used only when a domain is configured; an empty
                        ' ProxyDomaen gives user and password credentials alone.
                        If My.Settings.ProxyDomaen <> "" Then
                            myProxy.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, pwort, My.Settings.ProxyDomaen)
                        Else
                            myProxy.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, pwort)
                        End If
                    End If
                End If
                ofbws.Proxy = myProxy
            End If
        Catch ex As Exception

        End Try

        Try
            ' Timeout setzen
            ofbws.Timeout = 12000
            ' The request is sent as the serialized text of rootx; pwort here holds the service's
            ' XML reply, not a password.
            Dim pwort As String = ofbws.ordertrackingDetails(rootx.ToString)

            Dim root As XElement = XElement.Load(System.Xml.XmlReader.Create(New IO.StringReader(pwort)))

            ' A reply root without child elements leaves Positionsliste empty; child elements not
            ' named row are skipped.
            If root.HasElements Then
                For Each xe As XElement In root.Elements("row")
                    ' A new position starts with all fields empty through its clear, so any
                    ' attribute missing on the row stays empty.
                    Dim b As New AuftragspositionenAuftragsverfolgung

                    ' artikelbeschreibung
                    For Each xea As XAttribute In xe.Attributes("articleDescription")
                        b.articleDescription = xea.Value

                    Next
                    ' artikelId
                    For Each xea As XAttribute In xe.Attributes("articleId")
                        b.articleId = xea.Value

                    Next
                    ' menge_bestaetigt
                    For Each xea As XAttribute In xe.Attributes("confirmedQuantity")
                        b.confirmedQuantity = xea.Value

                    Next
                    ' datum
                    For Each xea As XAttribute In xe.Attributes("date")
                        b.datum = xea.Value

                    Next
                    ' lieferscheinnummer
                    For Each xea As XAttribute In xe.Attributes("deliveryNumber")
                        b.deliveryNumber = xea.Value

                    Next
                    ' rechnungsnummer
                    For Each xea As XAttribute In xe.Attributes("invoiceNumber")
                        b.invoiceNumber = xea.Value

                    Next
                    ' positionstextBegin
                    For Each xea As XAttribute In xe.Attributes("posTextBegin")
                        b.posTextBegin = xea.Value

                    Next

                    ' positionstextEnd
                    For Each xea As XAttribute In xe.Attributes("posTextEnd")
                        b.posTextEnd = xea.Value

                    Next

                    ' mengeneinheit
                    For Each xea As XAttribute In xe.Attributes("quantityUnitTxt")
                        b.quantityUnitTxt = xea.Value

                    Next

                    ' menge_bestellt
                    For Each xea As XAttribute In xe.Attributes("requestQuantity")
                        b.requestQuantity = xea.Value

                    Next

                    ' status
                    For Each xea As XAttribute In xe.Attributes("state")
                        b.state = xea.Value

                    Next

                    ' lagerbestand
                    For Each xea As XAttribute In xe.Attributes("stock")
                        b.stock = xea.Value

                    Next

                    ' sendungsverfolgung
                    For Each xea As XAttribute In xe.Attributes("trackingUrl")
                        b.trackingUrl = xea.Value

                    Next

                    ' versandart
                    For Each xea As XAttribute In xe.Attributes("typeOfDispatch")
                        b.typeOfDispatch = xea.Value

                    Next

                    ' Added only after all attributes are read; list order follows the row order
                    ' of the reply.
                    Positionsliste.Add(b)

                Next
            End If

        Catch ex As Exception
            ' Service, network and parsing errors are shown to the user instead of being thrown,
            ' so the method returns normally with whatever rows were added before the failure.
            MsgBox(ex.Message)

        End Try

    End Sub


End Class
