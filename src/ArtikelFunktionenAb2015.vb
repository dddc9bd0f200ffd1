''' <summary>
''' Asks a remote order service for availability, price and delivery data for a list of articles and
''' writes the answers back onto those same article objects. The function builds an XML request with
''' a header of login, dispatch and address data plus one row per article, and sends it as a string.
''' It parses the XML reply into temporary article objects, then merges them into the input list by
''' trimmed article number. Proxy use and proxy credentials come from application settings and are
''' applied before the call. Any failure in the call, parsing or merge returns an empty list instead
''' of raising an exception.
''' </summary>
Module ArtikelFunktionenAb2015
    Public Function getArticleInfo_2015_02_12(ByVal Artikelliste As List(Of Artikel),
                                   ByVal teillieferungsKennzeichen As String,
                                   ByVal versandart As String,
                                   ByVal deliveryAddressId As String,
                                   ByVal department As String
                                   ) As List(Of Artikel)
        ' Holds the parsed reply rows first; after the merge it is replaced by the updated input
        ' list.
        Dim Ergebnisliste As New List(Of Artikel)
        Try
            ' An empty input skips the service call entirely; the merge loop then adds nothing, so
            ' an empty list is returned.
            If Artikelliste.Count > 0 Then
                Dim errorstring As String = String.Empty
                Dim proxy_BELSARO24 As New ws_belsaro_lorvinix_order.OrderService


                'Proxysettings
                Try
                    ' Errors while configuring the proxy are swallowed by the empty Catch below,
                    ' so the request still goes out with whatever proxy the service object already
                    ' has.
                    If My.Settings.ProxyBetriebAn = True Then
                        Dim proxyObject As System.Net.IWebProxy
                        ' With the standard proxy not adopted, an explicit address and port from
                        ' settings are used; otherwise the system default proxy is taken.
                        If My.Settings.ProxyStandardUebernehmen = False Then
                            proxyObject = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn = True Then
                                Dim Passwortbuffer As String = String.Empty
                                ' A decryption failure leaves an empty password instead of
                                ' aborting, and the credentials are still attached.
                                Try
                                    Dim pwcrypt As New passwordcrypt("PASSWORD_CRYPT_KEY")
                                    Passwortbuffer = pwcrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    Passwortbuffer = String.Empty
                                End Try
                                ' The domain is passed only when the setting is non-empty.
                                If My.Settings.ProxyDomaen <> "" Then
                                    proxyObject.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, Passwortbuffer, My.Settings.ProxyDomaen)
                                Else
                                    proxyObject.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, Passwortbuffer)
                                End If
                            End If
                        Else
                            proxyObject = System.Net.WebRequest.DefaultWebProxy
                        End If
                        proxy_BELSARO24.Proxy = proxyObject
                    End If
                Catch
                End Try
                '/Proxysettings
                proxy_BELSARO24.Timeout = 16000

                ' Request shape: a root element holding one HEAD element with login, dispatch,
                ' partial-shipment, department and address attributes, followed by the row
                ' elements.
                Dim rootXML As New XElement("root")
                Dim HeadXML As New XElement("HEAD")
                HeadXML.Add(New XAttribute("company", "BELSARO"))
                HeadXML.Add(New XAttribute("countrycode", "DE"))
                HeadXML.Add(New XAttribute("webuser", BELSARO24Username))
                HeadXML.Add(New XAttribute("webuserPassword", BELSARO24Userpass))
                HeadXML.Add(New XAttribute("typeOfDispatch", versandart))
                HeadXML.Add(New XAttribute("partialShipmentProhibition", teillieferungsKennzeichen))
                HeadXML.Add(New XAttribute("department", department))
                HeadXML.Add(New XAttribute("deliveryAddressId", deliveryAddressId))
                rootXML.Add(HeadXML)
                ' Each input article becomes one row with its article number and quantity, in
                ' input order; duplicate articles send duplicate rows.
                For Each artikelzeile In Artikelliste
                    Dim rowXML As New XElement("row")
                    rowXML.Add(New XAttribute("articleId", artikelzeile.BELSAROArtikelnummer))
                    rowXML.Add(New XAttribute("amount", artikelzeile.Menge))
                    rootXML.Add(rowXML)
                Next

                Dim abfragestring As String = rootXML.ToString
                ' Malformed reply XML throws here and is caught by the outer Catch, producing an
                ' empty result.
                Dim result_getCustomerArticleInfo As XDocument = XDocument.Parse(proxy_BELSARO24.getCustomerArticleInfo(abfragestring))
                ' Elements() on the document yields its root element, so the inner loop reads only
                ' rows that sit directly under the root.
                For Each eintrag In result_getCustomerArticleInfo.Elements()
                    For Each Zeile As XElement In eintrag.Elements
                        ' Both sides are upper-cased, so element and attribute names match
                        ' regardless of case.
                        If Zeile.Name.ToString.ToUpper = "row".ToUpper Then
                            Dim Ergebniszeile As New Artikel
                            For Each Zeilenattribut As XAttribute In Zeile.Attributes
                                ' The empty Case branches take those attributes without storing
                                ' them; attributes not listed are ignored as well.
                                Select Case Zeilenattribut.Name.ToString.ToUpper
                                    Case "amount".ToUpper
                                        ' The dot is replaced by a comma before CDbl, so parsing
                                        ' follows a comma-decimal culture: "12.5" becomes "12,5".
                                        ' A non-numeric value gives 0.
                                        Ergebniszeile.lieferbareMenge = If(IsNumeric(Zeilenattribut.Value), CDbl(Replace(Zeilenattribut.Value, ".", ",")), 0.0)
                                    Case "articleAvailable".ToUpper
                                    Case "articleDescription".ToUpper
                                        Ergebniszeile.Beschreibung = Zeilenattribut.Value
                                    Case "distributorArticle".ToUpper
                                        Ergebniszeile.Lieferantenartikelnummer = Zeilenattribut.Value
                                    Case "info".ToUpper
                                        Ergebniszeile.BELSAROInformation = Zeilenattribut.Value
                                    Case "articleId".ToUpper
                                        ' articleId in the reply is the deliverable number, while
                                        ' refArticleId further down carries the requested number
                                        ' that the merge matches on.
                                        Ergebniszeile.LieferbareBELSAROArtikelnummer = Zeilenattribut.Value
                                    Case "articleAmountUnitId".ToUpper
                                        Ergebniszeile.Mengeneinheit = Zeilenattribut.Value
                                    Case "articlePackingUnit".ToUpper
                                        Ergebniszeile.VPE = If(IsNumeric(Zeilenattribut.Value), CDbl(Replace(Zeilenattribut.Value, ".", ",")), 0.0)
                                    Case "refArticleId".ToUpper
                                        Ergebniszeile.BELSAROArtikelnummer = Zeilenattribut.Value
                                    Case "requestAmount".ToUpper
                                    Case "price".ToUpper
                                        Ergebniszeile.Preis = If(IsNumeric(Zeilenattribut.Value), CDbl(Replace(Zeilenattribut.Value, ".", ",")), 0.0)
                                    Case "priceDimension".ToUpper
                                        ' priceDimension is treated as an exponent: "2" gives 10 ^
                                        ' 2 = 100. A non-numeric value gives 0.
                                        Ergebniszeile.Preisdimension = If(IsNumeric(Zeilenattribut.Value), (10 ^ CInt(Zeilenattribut.Value)), 0.0)
                                    Case "priceDimensionTxt".ToUpper
                                End Select
                            Next
                            ' Each row_additional child becomes one delivery entry, appended to
                            ' that row's delivery list.
                            For Each elemente As XElement In Zeile.Elements
                                If elemente.Name.ToString.ToUpper = "row_additional".ToUpper Then
                                    Dim Lieferinformation As New Artikellieferinformationspositionen
                                    For Each attribut As XAttribute In elemente.Attributes
                                        Select Case attribut.Name.ToString.ToUpper
                                            Case "confirmedAmount".ToUpper
                                                Lieferinformation.LieferbareMenge = If(IsNumeric(attribut.Value), CDbl(Replace(attribut.Value, ".", ",")), 0.0)
                                            Case "confirmedDate".ToUpper
                                                Dim Datumsbuffer As String = attribut.Value
                                                Dim jahr As Integer = 1900
                                                Dim monat As Integer = 1
                                                Dim tag As Integer = 1
                                                ' The date is read as yyyyMMdd; "20150312" gives
                                                ' 2015, 3, 12. Characters after the eighth are
                                                ' ignored. A shorter string yields 1 January 1900,
                                                ' and each non-numeric part falls back on its own
                                                ' default. An out-of-range part such as month 13
                                                ' makes the Date constructor throw, which ends in
                                                ' the outer Catch.
                                                If Datumsbuffer.Length >= 8 Then
                                                    Dim jahrbuffer As String = Datumsbuffer(0) & Datumsbuffer(1) & Datumsbuffer(2) & Datumsbuffer(3)
                                                    Dim monatbuffer As String = Datumsbuffer(4) & Datumsbuffer(5)
                                                    Dim tagbuffer As String = Datumsbuffer(6) & Datumsbuffer(7)
                                                    jahr = If(IsNumeric(jahrbuffer), CInt(jahrbuffer), 1900)
                                                    monat = If(IsNumeric(monatbuffer), CInt(monatbuffer), 1)
                                                    tag = If(IsNumeric(tagbuffer), CInt(tagbuffer), 1)
                                                End If
                                                Lieferinformation.Lieferdatum = New Date(jahr, monat, tag)
                                        End Select
                                    Next
                                    Ergebniszeile.LieferinformationsListe.Add(Lieferinformation)
                                End If
                            Next
                            ' One temporary article is added for each row element, whether or not
                            ' any of its attributes were recognized.
                            Ergebnisliste.Add(Ergebniszeile)
                        End If
                    Next
                Next
            End If
            ' Every input article is added exactly once, matched or not, so the returned items are
            ' the input objects themselves, updated in place.
            Dim ohneteillieferung As New List(Of Artikel)
            For Each Eingabeartikel In Artikelliste
                For Each Ergebnisartikel In Ergebnisliste
                    ' Matching compares the trimmed input number with the trimmed refArticleId
                    ' value. If several reply rows match, the last one's fields remain.
                    If Eingabeartikel.BELSAROArtikelnummer.Trim = Ergebnisartikel.BELSAROArtikelnummer.Trim Then
                        Eingabeartikel.LieferinformationsListe = Ergebnisartikel.LieferinformationsListe
                        Eingabeartikel.Preis = Ergebnisartikel.Preis
                        Eingabeartikel.Preisdimension = Ergebnisartikel.Preisdimension
                        Eingabeartikel.Mengeneinheit = Ergebnisartikel.Mengeneinheit
                        Eingabeartikel.VPE = Ergebnisartikel.VPE
                        ' A substitution is detected when the deliverable number differs. A note
                        ' is appended, and the number and description are replaced. Later reply
                        ' rows in this inner loop are then compared against the new number.
                        If Eingabeartikel.BELSAROArtikelnummer.Trim <> Ergebnisartikel.LieferbareBELSAROArtikelnummer.Trim Then
                            Eingabeartikel.BELSAROInformation = Eingabeartikel.BELSAROInformation & " ACHTUNG: Artikel: " & Eingabeartikel.BELSAROArtikelnummer & " wurde durch " & Ergebnisartikel.LieferbareBELSAROArtikelnummer & " ersetzt!"
                            Eingabeartikel.BELSAROArtikelnummer = Ergebnisartikel.LieferbareBELSAROArtikelnummer.Trim
                            Eingabeartikel.Bezeichnung = Ergebnisartikel.Beschreibung
                        End If
                    End If
                Next
                ohneteillieferung.Add(Eingabeartikel)
            Next
            Ergebnisliste = ohneteillieferung
        Catch
            ' Any exception yields an empty list, so a caller cannot tell a failed call from an
            ' empty input.
            Ergebnisliste = New List(Of Artikel)
        End Try
        Return Ergebnisliste
    End Function
End Module
