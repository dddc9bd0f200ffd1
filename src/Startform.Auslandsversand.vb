' Sends the form's order basket, the rows of the Auftragspositionen table, to an order web service
' and, once the order is accepted, records it locally and empties the basket. Each order method
' runs the same steps in order. It checks that rows and a commission text exist and optionally
' routes the service proxy through a configured web proxy. It then turns rows with a positive
' Bestellmenge into pipe-separated segment strings and Artikel objects, calls the service, and
' counts only the exact reply "true" as success. On success it may print, then clears the rows and
' calls letzteOffeneBestellungSpeichern. On failure the basket stays and the refused segment text
' is shown.
Imports System.Net
Imports System.ServiceModel
Imports System
Imports System.Globalization.CultureInfo

Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Modus "VBHandPrint" adds a print prompt after a successful order; any other value skips
    ''' printing. The whole basket goes to the service in one addOrderVersion1 call.
    ''' </summary>
    Private Sub AuftragStartenGriechenland(ByVal Modus As String)
        ' Both guards must pass before any service object is built: an empty table or an empty
        ' commission box only shows a message and returns.
        If DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
            If Me.TextBoxKommission.TextLength > 0 Then
                Dim WebserviceBestellungen As New ws_belsaro24_gr_OrderSystem.orderSystemGriechenland
                'Proxyserver berücksichtigen
                Try
                    ' Proxy setup is optional; with ProxyBetriebAn off the service keeps its own
                    ' routing. Any exception in this block is swallowed, so a bad address or port
                    ' leaves the service without the configured proxy, and the order is still
                    ' attempted.
                    If My.Settings.ProxyBetriebAn = True Then
                        Dim proxy As IWebProxy      'Variable vom Typ Webproxy
                        If My.Settings.ProxyStandardUebernehmen = True Then     'DefaultWebproxy verwenden
                            ' With the system default proxy, no user, password or domain from the
                            ' settings is applied.
                            proxy = WebRequest.DefaultWebProxy
                        Else    'Benutzerdefinierten Proxy verwenden
                            ' Host and port come from the settings; credentials are attached to
                            ' this instance only when ProxyBenutzerdatenAn is set.
                            proxy = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn = True Then     'Proxyzugangsdaten (Benutzer und Passwort)
                                Dim ProxyPW As String = String.Empty
                                ' A failed decryption does not abort the proxy setup; the
                                ' credential is then built with an empty password.
                                Try
                                    Dim verschlüsseln As New passwordcrypt("<CRYPT_KEY>")
                                    'Hier holen wir das Passwort zurück
                                    ProxyPW = verschlüsseln.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    ProxyPW = String.Empty
                                End Try

                                ' A non-empty domain setting selects the three-argument
                                ' NetworkCredential, otherwise only user and password are passed.
                                If My.Settings.ProxyDomaen <> "" Then      'Proxyzugangsdaten incl Domäne
                                    proxy.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, ProxyPW, My.Settings.ProxyDomaen)
                                Else            'Ohne Domäne
                                    proxy.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, ProxyPW)
                                End If
                            End If
                        End If
                        ' Credentials are set on the proxy object before it is handed to the
                        ' service, so the service uses that same configured instance.
                        WebserviceBestellungen.Proxy = proxy
                    End If
                Catch
                    'nichts machen, nur ordnungsgemäße end try
                End Try


                ' alleArtikel feeds the local record and artikelString feeds the service call.
                ' Both are filled in the same loop, so they describe exactly the same rows.
                Dim alleArtikel As New List(Of Artikel)
                Dim artikelString As String = String.Empty
                Dim aktBestellungEhlerAufgetreten As Boolean = False

                Try
                    Dim i As Integer


                    For i = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1

                        ' Rows with a Bestellmenge of zero or below are left out of both
                        ' collections; if every row is skipped, artikelString stays empty.
                        If Me.DsLorvinixDB1.Auftragspositionen(i).Bestellmenge > 0 Then

                            With Me.DsLorvinixDB1.Auftragspositionen(i)

                                ' Each row becomes "number;quantity;short text|". In "#.##0" the
                                ' dot is the decimal point and the trailing zero forces three
                                ' decimals. Under a culture with a comma separator, 3 becomes
                                ' "3,000" and Replace turns it into "3.000". A value below one has
                                ' no leading digit: 0.5 gives ".500".
                                artikelString = artikelString + .BELSAROArtikelnummer + ";" + Replace(Me.DsLorvinixDB1.Auftragspositionen(i).Bestellmenge.ToString("#.##0"), ",", ".") + ";" + .Bezeichnungkurz + "|"
                                ' The record keeps the unformatted Bestellmenge, with an empty
                                ' string and 0 in the fifth and sixth constructor arguments.
                                alleArtikel.Add(New Artikel(.BELSAROArtikelnummer, .Bezeichnungkurz, .EAN, .ProduzentenArtikelnummer, "", 0, .Bestellmenge))
                            End With

                        End If
                    Next
                Catch
                    ' A failure on any row cancels the whole run: no service call is made and only
                    ' the check-basket message appears.
                    aktBestellungEhlerAufgetreten = True
                End Try

                If aktBestellungEhlerAufgetreten = False Then
                    'Erfolgreichen Auftrag anzeigen
                    Dim AuftragErfolgreichBestellt As Boolean = True
                    Dim Bestellfehlermeldung As String = String.Empty

                    ' If no row had a positive quantity, no call is made and
                    ' AuftragErfolgreichBestellt stays True, so the basket is cleared and the
                    ' success message is shown.
                    If artikelString.Length > 0 Then


                        'Sammelparameter von BELSARO 24 Zugangsdaten
                        Try
                            ' Access data and customer data come from common, and the window title
                            ' is passed along. The desired delivery date is sent via
                            ' ToShortDateString, so its text format follows the current culture.
                            Dim response As String = WebserviceBestellungen.addOrderVersion1(common.BELSARO24Username, common.BELSARO24Userpass, common.BELSAROKundennummer, common.KundennameAusKundenzugang, Me.TextBoxKommission.Text, Me.DateTimePickerWunschLiefertermin.Value.ToShortDateString(), Me.Text, artikelString)
                            ' Only the exact lower-case reply "true" counts as acceptance; any
                            ' other text takes the failure branch and keeps the basket.
                            If response = "true" Then
                                ' The local record is written only after the service has accepted,
                                ' using the raw commission text and the status "Bestellt".
                                BestelltenAuftragSpeichern(Me.TextBoxKommission.Text, Me.LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, alleArtikel, "", "", "Bestellt", "")
                            Else
                                ' The failure message lists the raw segment string, semicolons and
                                ' pipes included.
                                Bestellfehlermeldung = Bestellfehlermeldung + artikelString
                                AuftragErfolgreichBestellt = False
                            End If
                        Catch ex As Exception
                            ' An order the service could not be asked for counts as refused.
                            Bestellfehlermeldung = Bestellfehlermeldung + artikelString
                            AuftragErfolgreichBestellt = False
                        End Try

                    End If


                    If AuftragErfolgreichBestellt Then
                        ' Printing runs before Clear, while the rows still exist. The Count check
                        ' skips the dialog for an empty table, and a cancelled dialog only skips
                        ' the print.
                        If Modus = "VBHandPrint" Then
                            If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 AndAlso PrintDialogListe.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Me.PrintDocumentListe.Print()
                            End If
                        End If
                        ' Clearing and then calling letzteOffeneBestellungSpeichern happens only
                        ' on success, so a refused order stays in the basket for another attempt.
                        Me.DsLorvinixDB1.Auftragspositionen.Clear()
                        letzteOffeneBestellungSpeichern()

                        MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                    Else
                        ' The refused segments follow two line breaks after the localized lead-in
                        ' text.
                        MsgBox(lang_messages_FolgendeArtikelKonntenNicht + vbNewLine + vbNewLine + Bestellfehlermeldung)
                    End If
                Else
                    'Fehlermeldung für ALLE Bestellungen anzeigen
                    MsgBox(lang_messages_SammelkorbPruefen)
                End If
            Else
                MsgBox(lang_messages_KommissionEingeben)
            End If
        Else
            MsgBox(lang_messages_KeineArtikelVorhanden)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as AuftragStartenGriechenland, sent to the orderSystemNiederlande service through
    ''' addOrderCSVString. No Try surrounds that call, so a transport or service exception leaves
    ''' this method with the basket unchanged and no message.
    ''' </summary>
    Private Sub ALTAuftragStartenNiederlande(ByVal Modus As String)
        If DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
            If Me.TextBoxKommission.TextLength > 0 Then
                Dim WebserviceBestellungen As New ws_belsaro24_nl_OrderSystem.orderSystemNiederlande
                'Proxyserver berücksichtigen
                Try
                    ' Same proxy setup as above, with the same swallowed exceptions and the
                    ' empty-password fallback when decryption fails.
                    If My.Settings.ProxyBetriebAn = True Then
                        Dim proxy As IWebProxy      'Variable vom Typ Webproxy
                        If My.Settings.ProxyStandardUebernehmen = True Then     'DefaultWebproxy verwenden
                            proxy = WebRequest.DefaultWebProxy
                        Else    'Benutzerdefinierten Proxy verwenden
                            proxy = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn = True Then     'Proxyzugangsdaten (Benutzer und Passwort)
                                Dim ProxyPW As String = String.Empty
                                Try
                                    Dim verschlüsseln As New passwordcrypt("<CRYPT_KEY>")
                                    'Hier holen wir das Passwort zurück
                                    ProxyPW = verschlüsseln.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    ProxyPW = String.Empty
                                End Try

                                If My.Settings.ProxyDomaen <> "" Then      'Proxyzugangsdaten incl Domäne
                                    proxy.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, ProxyPW, My.Settings.ProxyDomaen)
                                Else            'Ohne Domäne
                                    proxy.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, ProxyPW)
                                End If
                            End If
                        End If
                        WebserviceBestellungen.Proxy = proxy
                    End If
                Catch
                    'nichts machen, nur ordnungsgemäße end try
                End Try


                Dim alleArtikel As New List(Of Artikel)
                Dim artikelString As String = String.Empty
                Dim aktBestellungEhlerAufgetreten As Boolean = False

                Try
                    Dim i As Integer


                    For i = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1

                        If Me.DsLorvinixDB1.Auftragspositionen(i).Bestellmenge > 0 Then

                            With Me.DsLorvinixDB1.Auftragspositionen(i)

                                ' Same segment layout and "#.##0" quantity formatting as in
                                ' AuftragStartenGriechenland; for example, 3 is sent as "3.000"
                                ' under a comma-separator culture.
                                artikelString = artikelString + .BELSAROArtikelnummer + ";" + Replace(Me.DsLorvinixDB1.Auftragspositionen(i).Bestellmenge.ToString("#.##0"), ",", ".") + ";" + .Bezeichnungkurz + "|"
                                alleArtikel.Add(New Artikel(.BELSAROArtikelnummer, .Bezeichnungkurz, .EAN, .ProduzentenArtikelnummer, "", 0, .Bestellmenge))
                            End With

                        End If
                    Next
                Catch
                    ' Any row error skips the service call entirely and ends in the check-basket
                    ' message.
                    aktBestellungEhlerAufgetreten = True
                End Try

                If aktBestellungEhlerAufgetreten = False Then
                    'Erfolgreichen Auftrag anzeigen
                    Dim AuftragErfolgreichBestellt As Boolean = True
                    Dim Bestellfehlermeldung As String = String.Empty

                    ' An empty artikelString means no call, and the flow then reports success and
                    ' clears the basket.
                    If artikelString.Length > 0 Then


                        'Sammelparameter von BELSARO 24 Zugangsdaten
                        Dim response As String = WebserviceBestellungen.addOrderCSVString(common.BELSARO24Username, common.BELSARO24Userpass, common.BELSAROKundennummer, common.KundennameAusKundenzugang, Me.TextBoxKommission.Text, Me.DateTimePickerWunschLiefertermin.Value.ToShortDateString(), Me.Text, artikelString)
                        ' Only a reply other than "true" reaches the failure branch; an exception
                        ' thrown by the call above is not caught here.
                        If response = "true" Then
                            BestelltenAuftragSpeichern(Me.TextBoxKommission.Text, Me.LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, alleArtikel, "", "", "Bestellt", "")
                        Else
                            Bestellfehlermeldung = Bestellfehlermeldung + artikelString
                            AuftragErfolgreichBestellt = False
                        End If

                    End If


                    If AuftragErfolgreichBestellt Then
                        ' Print, clear, save and message follow the same order and conditions as
                        ' in AuftragStartenGriechenland.
                        If Modus = "VBHandPrint" Then
                            If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 AndAlso PrintDialogListe.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Me.PrintDocumentListe.Print()
                            End If
                        End If
                        Me.DsLorvinixDB1.Auftragspositionen.Clear()
                        letzteOffeneBestellungSpeichern()

                        MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                    Else
                        MsgBox(lang_messages_FolgendeArtikelKonntenNicht + vbNewLine + vbNewLine + Bestellfehlermeldung)
                    End If
                Else
                    'Fehlermeldung für ALLE Bestellungen anzeigen
                    MsgBox(lang_messages_SammelkorbPruefen)
                End If
            Else
                MsgBox(lang_messages_KommissionEingeben)
            End If
        Else
            MsgBox(lang_messages_KeineArtikelVorhanden)
        End If
    End Sub

    ''' <summary>
    ''' Checks the delivery address, basket and commission, then places up to two orders with the
    ''' same header data: "LAGERAUFTRAG" for plain rows and "FERTIGUNG" for rows routed to the
    ''' production string. Neither openTransOrderVersion2 call is inside a Try, so an exception
    ''' stops the method before any clearing.
    ''' </summary>
    Private Sub AuftragStartenNiederlande(ByVal Modus As String)


        ' When LieferadressePruefen returns False nothing else runs and only the address message
        ' is shown.
        If LieferadressePruefen() Then

            If DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
                If Me.TextBoxKommission.TextLength > 0 Then
                    Dim WebserviceBestellungen As New ws_lorvinix_OrderV1.belsaroTransOrder
                    'Proxyserver berücksichtigen
                    Dim WebserviceBestellungenCreateOrder As New ws_lorvinix_OrderV1.belsaroTransOrder
                    Try
                        If My.Settings.ProxyBetriebAn = True Then
                            Dim proxy As IWebProxy      'Variable vom Typ Webproxy
                            If My.Settings.ProxyStandardUebernehmen = True Then     'DefaultWebproxy verwenden
                                proxy = WebRequest.DefaultWebProxy
                            Else    'Benutzerdefinierten Proxy verwenden
                                proxy = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                                If My.Settings.ProxyBenutzerdatenAn = True Then     'Proxyzugangsdaten (Benutzer und Passwort)
                                    Dim ProxyPW As String = String.Empty
                                    Try
                                        Dim verschlüsseln As New passwordcrypt("<CRYPT_KEY>")
                                        'Hier holen wir das Passwort zurück
                                        ProxyPW = verschlüsseln.passwortentschluesseln(My.Settings.ProxyPasswort)
                                    Catch ex As Exception
                                        ProxyPW = String.Empty
                                    End Try

                                    If My.Settings.ProxyDomaen <> "" Then      'Proxyzugangsdaten incl Domäne
                                        proxy.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, ProxyPW, My.Settings.ProxyDomaen)
                                    Else            'Ohne Domäne
                                        proxy.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, ProxyPW)
                                    End If
                                End If
                            End If
                            ' Both instances are assigned together, so the two orders take the
                            ' same network route.
                            WebserviceBestellungen.Proxy = proxy
                            WebserviceBestellungenCreateOrder.Proxy = proxy
                        End If
                    Catch
                        'nichts machen, nur ordnungsgemäße end try
                    End Try


                    ' Rows go into two strings. fuellung, platten and kanban go to
                    ' alteIDartikelString, while lager and every other value go to artikelString.
                    ' alleArtikel receives every positive row whichever string it went to.
                    Dim alleArtikel As New List(Of Artikel)
                    Dim alteIDartikelString As String = String.Empty
                    Dim artikelString As String = String.Empty
                    Dim aktBestellungEhlerAufgetreten As Boolean = False

                    Try
                        Dim i As Integer


                        For i = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1

                            If Me.DsLorvinixDB1.Auftragspositionen(i).Bestellmenge > 0 Then

                                With Me.DsLorvinixDB1.Auftragspositionen(i)


                                    ' Values are matched as exact strings; an unlisted or
                                    ' differently spelled value falls to Case Else and is ordered
                                    ' as a stock item.
                                    Select Case .Artikelauftragsart
                                        Case "fuellung"
                                            ' Builds a space-separated form of Breite by appending
                                            ' each indexed element plus a space and trimming the
                                            ' last space. If Breite is a string such as "1250",
                                            ' the result is "1 2 5 0".
                                            Dim breiteNeu As String = String.Empty
                                            For gr = 0 To .Breite.Length - 1
                                                breiteNeu = breiteNeu + .Breite(gr).ToString + " "
                                            Next
                                            breiteNeu = Trim(breiteNeu)
                                            ' Hoehe is spaced out the same way as Breite.
                                            Dim hoeheNeu As String = String.Empty

                                            For kz = 0 To .Hoehe.Length - 1
                                                hoeheNeu = hoeheNeu + .Hoehe(kz).ToString + " "
                                            Next
                                            hoeheNeu = Trim(hoeheNeu)

                                            ' Production segment layout: number;quantity;short
                                            ' text;ALT_ID;article commission;BREITE;width
                                            ' MM;HOEHE;height  MM;INFO1;remark|, with two spaces
                                            ' before each MM. The quantity is converted to text
                                            ' implicitly before Replace, so 2.5 becomes "2,5" and
                                            ' then "2.5" under a comma culture.
                                            alteIDartikelString = alteIDartikelString + .BELSAROArtikelnummer + ";" + Replace(Me.DsLorvinixDB1.Auftragspositionen(i).Bestellmenge, ",", ".") + ";" + .Bezeichnungkurz + ";ALT_ID;" + .Artikelkommission + ";BREITE;" + breiteNeu + "  MM" + ";HOEHE;" + hoeheNeu + "  MM" + ";INFO1;" + .Artikelzusatzbemerkung + "|"
                                        Case "platten"

                                            ' platten rows build width and height exactly as
                                            ' fuellung does, under their own variable names.
                                            Dim breiteNeuP As String = String.Empty
                                            For gr = 0 To .Breite.Length - 1
                                                breiteNeuP = breiteNeuP + .Breite(gr).ToString + " "
                                            Next
                                            breiteNeuP = Trim(breiteNeuP)
                                            Dim hoeheNeuP As String = String.Empty

                                            For kz = 0 To .Hoehe.Length - 1
                                                hoeheNeuP = hoeheNeuP + .Hoehe(kz).ToString + " "
                                            Next
                                            hoeheNeuP = Trim(hoeheNeuP)

                                            ' Same as fuellung plus an ANZAHL pair, Richtmenge
                                            ' followed by "  STK", placed between HOEHE and INFO1.
                                            alteIDartikelString = alteIDartikelString + .BELSAROArtikelnummer + ";" + Replace(Me.DsLorvinixDB1.Auftragspositionen(i).Bestellmenge, ",", ".") + ";" + .Bezeichnungkurz + ";ALT_ID;" + .Artikelkommission + ";BREITE;" + breiteNeuP + "  MM" + ";HOEHE;" + hoeheNeuP + "  MM" + ";ANZAHL;" + .Richtmenge + "  STK" + ";INFO1;" + .Artikelzusatzbemerkung + "|"
                                        Case "kanban"
                                            ' kanban rows go into the production string but carry
                                            ' only the three basic fields, without the ALT_ID or
                                            ' size pairs.
                                            alteIDartikelString = alteIDartikelString + .BELSAROArtikelnummer + ";" + Replace(Me.DsLorvinixDB1.Auftragspositionen(i).Bestellmenge, ",", ".") + ";" + .Bezeichnungkurz + "|"
                                        Case "lager"
                                            ' Stock rows use the three-field segment. Unlike the
                                            ' other two methods, no "#.##0" format is applied, so
                                            ' no fixed number of decimals is forced.
                                            artikelString = artikelString + .BELSAROArtikelnummer + ";" + Replace(Me.DsLorvinixDB1.Auftragspositionen(i).Bestellmenge, ",", ".") + ";" + .Bezeichnungkurz + "|"
                                        Case Else
                                            artikelString = artikelString + .BELSAROArtikelnummer + ";" + Replace(Me.DsLorvinixDB1.Auftragspositionen(i).Bestellmenge, ",", ".") + ";" + .Bezeichnungkurz + "|"
                                    End Select
                                    ' Every positive row is recorded here whichever string it went
                                    ' to, so alleArtikel covers both orders.
                                    alleArtikel.Add(New Artikel(.BELSAROArtikelnummer, .Bezeichnungkurz, .EAN, .ProduzentenArtikelnummer, "", 0, .Bestellmenge))
                                End With

                            End If
                        Next
                    Catch
                        ' A failure on any row, including a null or missing size field, cancels
                        ' both orders.
                        aktBestellungEhlerAufgetreten = True
                    End Try

                    If aktBestellungEhlerAufgetreten = False Then
                        'Erfolgreichen Auftrag anzeigen
                        Dim AuftragErfolgreichBestellt As Boolean = True
                        Dim Bestellfehlermeldung As String = String.Empty
                        Dim Kommissionsname As String = String.Empty

                        ' With FesterKommissionstextAnAus the fixed text is prefixed with no
                        ' separator; prefix "AB-" and input "123" give "AB-123". That combined
                        ' name is both sent and stored.
                        If My.Settings.FesterKommissionstextAnAus = True Then
                            Kommissionsname = My.Settings.FesterKommissionstextValue + Me.TextBoxKommission.Text
                        Else
                            Kommissionsname = Me.TextBoxKommission.Text
                        End If

                        ' The stock order is sent only if at least one row was routed to
                        ' artikelString.
                        If artikelString.Length > 0 Then
                            ' Paketdienst sends the form's delivery address, contact name and
                            ' phone with shipping type "paketdienst". Otherwise every address slot
                            ' is empty and the type is "tour".
                            If Me.RadioButtonPaketdienst.Checked Then
                                If (WebserviceBestellungen.openTransOrderVersion2 _
                                       ("LAGERAUFTRAG", _
                                        "easyScan " & My.Application.Info.Version.ToString(), _
                                        "<ORDER_SERVICE_KEY>", _
                                        LaenderModul.LaenderKuerzel, _
                                        BELSAROKundennummer, _
                                        KundennameAusKundenzugang, _
                                        Kommissionsname, _
                                        Me.LabelKostenstelle.Text, _
                                        artikelString, _
                                        Me.TextBoxAuftragsbemerkung.Text, _
                                        String.Empty, _
                                        String.Empty, _
                                        Me.TextBoxLiefName1.Text, _
                                        Me.TextBoxLiefName2.Text, _
                                        String.Empty, _
                                        Me.TextBoxLiefStr.Text, _
                                        Me.TextBoxLiefPLZ.Text, _
                                        Me.TextBoxLiefOrt.Text, _
                                        Me.TextBoxLiefLand.Text, _
                                        Me.TextBoxKontaktName.Text, _
                                        Me.TextBoxLiefTel.Text, _
                                        "paketdienst", _
                                        Me.CheckBoxTeillieferung.Checked, _
                                        Me.DateTimePickerWunschLiefertermin.Value.ToShortDateString()) = "true") Then
                                    ' Each accepted call stores alleArtikel in full, not only the
                                    ' rows of its own segment string.
                                    BestelltenAuftragSpeichern(Kommissionsname, Me.LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, alleArtikel, "", "", "Bestellt", "")

                                Else
                                    ' A refused stock order adds its segment string to the message
                                    ' but does not prevent the production call below.
                                    Bestellfehlermeldung = Bestellfehlermeldung + artikelString
                                    AuftragErfolgreichBestellt = False
                                End If
                            Else
                                ' Tour delivery passes empty strings in all address and contact
                                ' positions; the remaining arguments match the parcel call.
                                If (WebserviceBestellungen.openTransOrderVersion2 _
                                       ("LAGERAUFTRAG", _
                                        "easyScan " & My.Application.Info.Version.ToString(), _
                                        "<ORDER_SERVICE_KEY>", _
                                        LaenderModul.LaenderKuerzel, _
                                        BELSAROKundennummer, _
                                        KundennameAusKundenzugang, _
                                        Kommissionsname, _
                                        Me.LabelKostenstelle.Text, _
                                        artikelString, _
                                        Me.TextBoxAuftragsbemerkung.Text, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        "tour", _
                                        Me.CheckBoxTeillieferung.Checked, _
                                        Me.DateTimePickerWunschLiefertermin.Value.ToShortDateString()) = "true") Then
                                    BestelltenAuftragSpeichern(Kommissionsname, Me.LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, alleArtikel, "", "", "Bestellt", "")
                                Else
                                    Bestellfehlermeldung = Bestellfehlermeldung + artikelString
                                    AuftragErfolgreichBestellt = False
                                End If
                            End If

                        End If

                        ' The production order runs regardless of the stock result. If stock was
                        ' accepted and production refused, the stock order stays recorded while
                        ' the basket is kept.
                        If alteIDartikelString.Length > 0 Then

                            If Me.RadioButtonPaketdienst.Checked Then


                                ' This uses the second service instance with the same header,
                                ' address and shipping-type logic as the stock call, but with type
                                ' "FERTIGUNG".
                                If (WebserviceBestellungenCreateOrder.openTransOrderVersion2 _
                                      ("FERTIGUNG", _
                                       "easyScan " & My.Application.Info.Version.ToString(), _
                                        "<ORDER_SERVICE_KEY>", _
                                        LaenderModul.LaenderKuerzel, _
                                        BELSAROKundennummer, _
                                        KundennameAusKundenzugang, _
                                        Kommissionsname, _
                                        Me.LabelKostenstelle.Text, _
                                        alteIDartikelString, _
                                        Me.TextBoxAuftragsbemerkung.Text, _
                                        String.Empty, _
                                        String.Empty, _
                                        Me.TextBoxLiefName1.Text, _
                                        Me.TextBoxLiefName2.Text, _
                                        String.Empty, _
                                        Me.TextBoxLiefStr.Text, _
                                        Me.TextBoxLiefPLZ.Text, _
                                        Me.TextBoxLiefOrt.Text, _
                                        Me.TextBoxLiefLand.Text, _
                                        Me.TextBoxKontaktName.Text, _
                                        Me.TextBoxLiefTel.Text, _
                                        "paketdienst", _
                                        CheckBoxTeillieferung.Checked, _
                                        DateTimePickerWunschLiefertermin.Value.ToShortDateString()) = "true") Then
                                    BestelltenAuftragSpeichern(Kommissionsname, Me.LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, alleArtikel, "", "", "Bestellt", "")
                                Else
                                    ' Each segment string ends in "|", so when both calls fail
                                    ' their texts join into one readable list.
                                    Bestellfehlermeldung = Bestellfehlermeldung + alteIDartikelString
                                    AuftragErfolgreichBestellt = False
                                End If
                            Else
                                ' Tour variant of the production call, with the address positions
                                ' left empty as for stock.
                                If (WebserviceBestellungenCreateOrder.openTransOrderVersion2 _
                                      ("FERTIGUNG", _
                                       "easyScan " & My.Application.Info.Version.ToString(), _
                                       "<ORDER_SERVICE_KEY>", _
                                       LaenderModul.LaenderKuerzel, _
                                       BELSAROKundennummer, _
                                       KundennameAusKundenzugang, _
                                       Kommissionsname, _
                                       Me.LabelKostenstelle.Text, _
                                        alteIDartikelString, _
                                        Me.TextBoxAuftragsbemerkung.Text, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        String.Empty, _
                                        "tour", _
                                        CheckBoxTeillieferung.Checked, _
                                        DateTimePickerWunschLiefertermin.Value.ToShortDateString()) = "true") Then
                                    BestelltenAuftragSpeichern(Kommissionsname, Me.LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, alleArtikel, "", "", "Bestellt", "")
                                Else
                                    Bestellfehlermeldung = Bestellfehlermeldung + alteIDartikelString
                                    AuftragErfolgreichBestellt = False
                                End If
                            End If

                        End If

                        ' Success needs every attempted call to return "true"; one refusal keeps
                        ' all rows in the basket, including rows the other call already had
                        ' accepted.
                        If AuftragErfolgreichBestellt Then
                            If Modus = "VBHandPrint" Then
                                If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 AndAlso PrintDialogListe.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    Me.PrintDocumentListe.Print()
                                End If
                            End If
                            ' Clearing happens only after the optional print, so the print still
                            ' sees the rows.
                            Me.DsLorvinixDB1.Auftragspositionen.Clear()
                            letzteOffeneBestellungSpeichern()

                            MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                        Else
                            MsgBox(lang_messages_FolgendeArtikelKonntenNicht + vbNewLine + vbNewLine + Bestellfehlermeldung)
                        End If
                    Else
                        'Fehlermeldung für ALLE Bestellungen anzeigen
                        MsgBox(lang_messages_SammelkorbPruefen)
                    End If
                Else
                    MsgBox(lang_messages_KommissionEingeben)
                End If
            Else
                MsgBox(lang_messages_KeineArtikelVorhanden)
            End If
        Else
            ' A failed address check ends the method here, before basket and commission are
            ' examined.
            MsgBox(lang_messages_LieferadressePruefen)
        End If
    End Sub

End Class
