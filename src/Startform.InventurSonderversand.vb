' Three routines of the start form turn the rows of the basket table
' DsLorvinixDB1.Auftragspositionen into delimited order text and send it through generated web
' service clients. Each one builds its client, optionally attaches a proxy taken from My.Settings,
' and then collects every position whose Bestellmenge is above zero. Only after that does it send.
' InventurDeutschland writes fixed-width V106 inventory records. AuftragStartenThemenShopMontage
' splits the positions into a stock order and a production order and sends them one after the
' other. AuftragStartenBelgienSylevio sends everything in a single string. All three share the
' basket table, TextBoxKommission and the delivery fields. After a send is accepted they clear the
' basket and then call letzteOffeneBestellungSpeichern.
Option Strict Off
Option Explicit On

Partial Public Class Startform
    Inherits System.Windows.Forms.Form

#Region "*************** BELSARO-Funktionen **************"
    'Alle BELSARO-Funktionen (Ebene 1) z.B. hier
#Region " === private sub InventurDeutschland()"
    ''' <summary>
    ''' Builds one CRLF-terminated V106 record per position with a positive Bestellmenge and sends
    ''' all records as one string. Only the exact return value "true" counts as accepted.
    ''' </summary>
    Private Sub InventurDeutschland()
        '##############################################################################
        '#                   Funktion zum senden der Inventurdaten                    #
        '# Aufbau:   V106;Länderkürzel+Kundennummer;IV;Kommission;Artikelnummer;Anzahl#
        '# Vorgaben: Kundennummer;8 Zeichen                                           #
        '#           Kommission;12 Zeichen                                            #
        '#           Artikelnummer;25 Zeichen                                         #
        '#           Anzahl;12 Zeichen mit Punkt als Dezimaltrenner                   #
        '##############################################################################
        If DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
            'webservice
            Dim myWebService As New ws_lorvinix_OrderV1.belsaroTransOrder
            Dim myDelmiWebService As New ws_lorvinix_OrderV1.belsaroTransOrder

            ' Any exception while setting up the proxy is swallowed. Because the Proxy properties
            ' are assigned last, a failure here leaves both clients without a proxy from these
            ' settings, and the send is still attempted.
            Try
                If My.Settings.ProxyBetriebAn = True Then
                    'Proxyeinstellungen ermitteln:
                    Dim myProxy As System.Net.IWebProxy
                    ' When the system default proxy is taken, no credentials are set here; only
                    ' the explicitly configured WebProxy gets user data.
                    If My.Settings.ProxyStandardUebernehmen = True Then
                        'Einstellungen übernehmen:
                        myProxy = System.Net.WebRequest.DefaultWebProxy
                    Else
                        ' Builds the proxy from the host and port stored in the settings.
                        myProxy = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        'Proxyauthentifizierung ein?
                        If My.Settings.ProxyBenutzerdatenAn = True Then
                            'Proxy Passwort entschlüsseln:
                            Dim proxyPass As String = String.Empty
                            ' If decryption throws, the proxy credentials are still created, just
                            ' with an empty password.
                            Try
                                Dim pc As New passwordcrypt("YOUR_CRYPT_KEY")
                                proxyPass = pc.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                proxyPass = String.Empty
                            End Try

                            ' With a domain setting the three-part NetworkCredential is used,
                            ' otherwise the user and password form.
                            If My.Settings.ProxyDomaen <> "" Then
                                myProxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, proxyPass, My.Settings.ProxyDomaen)
                            Else
                                myProxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, proxyPass)
                            End If
                        End If
                    End If
                    ' Both clients get the same proxy instance.
                    myWebService.Proxy = myProxy
                    myDelmiWebService.Proxy = myProxy
                End If
            Catch
            End Try

            ' Collects the records as plain text. It stays empty when no row has a positive
            ' quantity, and then nothing is sent and no message appears.
            Dim Auftrag As String = String.Empty

            'Aufträge sammeln
            Try
                ' Rows whose Bestellmenge is zero or negative are skipped and produce no record.
                For i = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
                    If DsLorvinixDB1.Auftragspositionen(i).Bestellmenge > 0 Then
                        With DsLorvinixDB1.Auftragspositionen(i)

                            'Kundennummer Länderkennzeichen vorstellen und auf 8 Stellen auffüllen
                            Dim myLorvinixKundennummer As String
                            ' The customer number is left-padded with zeros to at least 8
                            ' characters; for example "4711" becomes "00004711". A longer value is
                            ' kept whole. The country prefix LaenderKuerzel is placed in front of
                            ' it when the record is assembled.
                            myLorvinixKundennummer = common.BELSAROKundennummer
                            While myLorvinixKundennummer.Length < 8
                                myLorvinixKundennummer = "0" & myLorvinixKundennummer
                            End While

                            'Kommission auf 12 Stellen füllen
                            Dim myKomission As String
                            ' The Kommission has separators removed, is cut to 12 characters, and
                            ' is then left-padded with zeros. For example "AB-12" with the dash
                            ' removed becomes "0000000AB12". The same value goes into every
                            ' record.
                            myKomission = TrennzeichenEntfernen(TextBoxKommission.Text)
                            ' Truncation runs before padding, so after both steps the field is
                            ' exactly 12 characters.
                            If myKomission.Length > 12 Then
                                myKomission = Strings.Left(myKomission, 12)
                            End If

                            If myKomission.Length < 12 Then
                                While myKomission.Length < 12
                                    myKomission = "0" & myKomission
                                End While
                            End If

                            'Artikelnummer auf 25 Stellen füllen
                            Dim myArtikelnummer As String
                            ' The article number is right-padded with spaces to 25 characters. A
                            ' 6-character number gains 19 spaces; a longer number is not
                            ' shortened.
                            myArtikelnummer = .BELSAROArtikelnummer
                            While myArtikelnummer.Length < 25
                                myArtikelnummer = myArtikelnummer & Chr(32)
                            End While

                            'Anzahl, sinnvollerweise wird die Bestellmenge als Anzahl übertragen
                            Dim myMenge As String
                            ' Bestellmenge is converted to text with the current culture, and a
                            ' comma decimal separator is replaced by a point. For example 2,5
                            ' becomes "2.5" and is then padded to "0000000002.5".
                            myMenge = Replace(.Bestellmenge, ",", ".")

                            ' Left zero padding to 12 characters; a value that is already 12 or
                            ' more characters long stays as it is.
                            While myMenge.Length < 12
                                myMenge = "0" & myMenge
                            End While

                            '           Kundennummer                  Kommission           Artikelnummer                         Bestellmenge
                            Auftrag = Auftrag & "V106;" & LaenderKuerzel & myLorvinixKundennummer & ";IV;" & myKomission & ";" & myArtikelnummer & ";" & myMenge & vbCrLf
                        End With
                    End If
                Next
            Catch
                ' Any exception during collection discards all records built so far, so a partly
                ' filled basket is never sent.
                Auftrag = String.Empty
                MsgBox(lang_messages_SammelkorbPruefen)
            End Try

            'Der Auftrag wird als Kompletter String übertragen:
            If Auftrag.Length > 0 Then
                Try
                    ' The raw TextBoxKommission text is passed separately from the padded form
                    ' used inside the records. The customer number is passed here without padding.
                    If myWebService.inventurUebermitteln_2013_06_11("YOUR_APP_KEY", Auftrag, lang_startform_titel & My.Application.Info.Version.ToString, common.BELSAROKundennummer, common.KundennameAusKundenzugang, TextBoxKommission.Text) = "true" Then
                        'Inventurdaten wurden übertragen
                        DsLorvinixDB1.Auftragspositionen.Clear()
                        ' Runs after Clear, so it works on the already emptied table.
                        letzteOffeneBestellungSpeichern()
                        ' The Kommission is reset only after a successful send; on refusal the
                        ' user keeps their input for another attempt.
                        TextBoxKommission.Text = ""
                        MsgBox("Inventurdaten wurden erfolgreich übermittelt.")
                    Else
                        ' On refusal the basket and the Kommission stay untouched.
                        MsgBox("Inventurdaten konnte nicht übertragen werden.")
                    End If
                Catch ex As Exception
                    ' A service that cannot be reached keeps basket and Kommission, as a refusal does.
                    MsgBox("Inventurdaten konnte nicht übertragen werden.")
                End Try
            End If
        Else
            ' Reached when the basket table has no rows at all.
            MsgBox(lang_messages_KeineArtikelVorhanden)

        End If
    End Sub
#End Region
#Region " === private sub AuftragStartenThemenShopMontage(Modus)"
    ''' <summary>
    ''' Checks the delivery address, then that the basket has rows, then that a Kommission is
    ''' entered, in that order. It then splits the positions by Artikelauftragsart into a stock
    ''' string and a production string, sends stock first and production second, and clears the
    ''' basket only if every send succeeded. Modus "VBHandPrint" adds a print dialog before
    ''' clearing.
    ''' </summary>
    Private Sub AuftragStartenThemenShopMontage(ByVal Modus As String)
        'Prüfen ob ein Lieferort eingegeben wurde.
        If LieferadressePruefen() = True Then
            'Prüfen ob LagerArtikel vorhanden existieren
            If DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
                ' ***************************** PRÜFEN OB EIN NAME VORHANDEN IST ***************************
                If TextBoxKommission.TextLength > 0 Then
                    'webservice
                    Dim myWebService As New ws_lorvinix_OrderV1.belsaroTransOrder
                    Dim myDelmiWebService As New ws_lorvinix_OrderV1.belsaroTransOrder

                    ' Same proxy setup as in InventurDeutschland. Both clients share the proxy,
                    ' and any error leaves them without one.
                    Try
                        If My.Settings.ProxyBetriebAn = True Then
                            'Proxyeinstellungen ermitteln:
                            Dim myProxy As System.Net.IWebProxy
                            If My.Settings.ProxyStandardUebernehmen = True Then
                                'Einstellungen übernehmen:
                                myProxy = System.Net.WebRequest.DefaultWebProxy
                            Else
                                myProxy = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                                'Proxyauthentifizierung ein?
                                If My.Settings.ProxyBenutzerdatenAn = True Then
                                    'Proxy Passwort entschlüsseln:
                                    Dim proxyPass As String = String.Empty
                                    Try
                                        Dim pc As New passwordcrypt("YOUR_CRYPT_KEY")
                                        proxyPass = pc.passwortentschluesseln(My.Settings.ProxyPasswort)
                                    Catch ex As Exception
                                        proxyPass = String.Empty
                                    End Try

                                    If My.Settings.ProxyDomaen <> "" Then
                                        myProxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, proxyPass, My.Settings.ProxyDomaen)
                                    Else
                                        myProxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, proxyPass)
                                    End If
                                End If
                            End If
                            myWebService.Proxy = myProxy
                            myDelmiWebService.Proxy = myProxy
                        End If
                    Catch
                    End Try

                    ' alleArtikel holds one Artikel per sent position. lagerArtikel and
                    ' fertigungArtikel hold the same instances split by group. lagerZeilen keeps
                    ' the matching stock DataRows so they can be removed after a partial success.
                    Dim alleArtikel As New List(Of Artikel)
                    Dim lagerArtikel As New List(Of Artikel)
                    Dim fertigungArtikel As New List(Of Artikel)
                    Dim lagerZeilen As New List(Of System.Data.DataRow)
                    ' Becomes true only after the stock order was accepted and saved; the cleanup
                    ' after a failed production send depends on it.
                    Dim lagerGesendet As Boolean = False

                    ' Auftrag holds the stock entries and Auftrag_2 the production entries. In
                    ' both, entries end with "|" and fields are separated by ";".
                    Dim Auftrag As String = String.Empty
                    Dim Auftrag_2 As String = String.Empty
                    ' Set by any exception during collection; then nothing is sent and the basket
                    ' is left as is.
                    Dim hatFehler As Boolean = False

                    'Aufträge sammeln
                    Try
                        For i = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
                            If DsLorvinixDB1.Auftragspositionen(i).Bestellmenge > 0 Then
                                With DsLorvinixDB1.Auftragspositionen(i)
                                    ' "fuellung", "platten" and "kanban" go to the production
                                    ' string. "lager" and every other value, including an empty
                                    ' one, go to the stock string with the same three-field
                                    ' layout.
                                    Select Case .Artikelauftragsart
                                        Case "fuellung"
                                            '!!!!!! Sonderfall Füllungsartikel
                                            'Breite / Höhe
                                            Dim Breite As String = String.Empty
                                            ' Puts a space after each character of the width text
                                            ' and trims the last one. For example "850" becomes "8
                                            ' 5 0", and the field is then written as "8 5 0  MM".
                                            For sblit = 0 To .Breite.Length - 1
                                                Breite &= .Breite.Chars(sblit).ToString + Chr(32)
                                            Next
                                            Breite = Trim(Breite)

                                            Dim Hoehe As String = String.Empty
                                            For sblit = 0 To .Hoehe.Length - 1
                                                Hoehe &= .Hoehe.Chars(sblit).ToString + Chr(32)
                                            Next
                                            ' A fuellung position writes two production entries:
                                            ' the article entry with width, height,
                                            ' Artikelkommission and Artikelzusatzbemerkung, and a
                                            ' second entry for the fixed article number 3799190000
                                            ' with the same quantity.
                                            Hoehe = Trim(Hoehe)
                                            '       Artikelnummer,Bestellmenge,Bezeichnungkurz,AltID
                                            Auftrag_2 &= (.BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & .Bezeichnungkurz & ";" & "ALT_ID" & ";" & .Artikelkommission & ";" & "BREITE" & ";" & Breite & "  MM;" & "HOEHE" & ";" & Hoehe & "  MM;" & "INFO1" & ";" & .Artikelzusatzbemerkung & "|")
                                            '                                                                  Bestellmenge,Beschreibung
                                            Auftrag_2 &= "3799190000;" & Replace(.Bestellmenge, ",", ".") & ";" & "Zuschnitt Fuellung|"

                                        Case "platten"
                                            '!!!!!! Sonderfall Platten Zuschnitt
                                            'Breite / Höhe
                                            Dim Breite As String = String.Empty
                                            For sblit = 0 To .Breite.Length - 1
                                                Breite &= .Breite.Chars(sblit).ToString + Chr(32)
                                            Next
                                            Breite = Trim(Breite)

                                            Dim Hoehe As String = String.Empty
                                            For sblit = 0 To .Hoehe.Length - 1
                                                Hoehe &= .Hoehe.Chars(sblit).ToString + Chr(32)
                                            Next
                                            ' A platten position writes a single entry. It adds
                                            ' the ANZAHL field from Richtmenge with the suffix "
                                            ' STK" and has no second entry.
                                            Hoehe = Trim(Hoehe)
                                            'Anzahl
                                            '       Artikelnummer,Bestellmenge,Bezeichnungkurz,AltID
                                            Auftrag_2 &= (.BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & .Bezeichnungkurz & ";" & "ALT_ID" & ";" & .Artikelkommission & ";" & "BREITE" & ";" & Breite & "  MM;" & "HOEHE" & ";" & Hoehe & "  MM;" & "ANZAHL" & ";" & .Richtmenge & "  STK;" & "INFO1" & ";" & .Artikelzusatzbemerkung & "|")

                                        ' Kanban entries carry only article number, quantity and
                                        ' short description, but still go to the production order.
                                        Case "kanban"
                                            'Artikelnummer;Menge;Bezeichnungkurz
                                            Auftrag_2 &= (.BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & .Bezeichnungkurz & "|")
                                        Case "lager"
                                            Auftrag &= (.BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & .Bezeichnungkurz & "|")
                                        Case Else
                                            Auftrag &= (.BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & .Bezeichnungkurz & "|")
                                    End Select

                                    'zum senden vorbereiten
                                    '                     Artikelnummer,     Bezeichnungkurz,  EAN, ProduzentenArtikelnummer, Kundenartikelnummer, VK_Brutto, Bestellmenge
                                    alleArtikel.Add(New Artikel(.BELSAROArtikelnummer, .Bezeichnungkurz, .EAN, .ProduzentenArtikelnummer, "", 0.0, .Bestellmenge))
                                    ' This test must name the same three values as the Select
                                    ' above; otherwise a position would be sent in one order and
                                    ' saved with the other group.
                                    If .Artikelauftragsart = "fuellung" OrElse .Artikelauftragsart = "platten" OrElse .Artikelauftragsart = "kanban" Then
                                        ' The element just added is the same object, so
                                        ' alleArtikel and the group lists share instances.
                                        fertigungArtikel.Add(alleArtikel(alleArtikel.Count - 1))
                                    Else
                                        lagerArtikel.Add(alleArtikel(alleArtikel.Count - 1))
                                        ' The typed row itself is stored so that Rows.Remove can
                                        ' take it out of the table later.
                                        lagerZeilen.Add(DsLorvinixDB1.Auftragspositionen(i))
                                    End If

                                End With
                            End If
                        Next
                    Catch
                        ' Collection is all or nothing: one failing row stops every send.
                        hatFehler = True
                    End Try

                    If hatFehler = False Then
                        Dim myErfolgreich As Boolean = True
                        Dim myErfolglos As String = String.Empty
                        Dim Firma As String = String.Empty

                        ' An optional fixed text from the settings is put in front of the
                        ' Kommission. For example a prefix "X-" and Kommission "Halle2" give
                        ' "X-Halle2". The result is sent and saved as the company or commission
                        ' field.
                        If My.Settings.FesterKommissionstextAnAus = True Then
                            Firma = My.Settings.FesterKommissionstextValue & TextBoxKommission.Text
                        Else
                            Firma = TextBoxKommission.Text
                        End If


                        ' Each send saves only the positions of its own group.
                        If Auftrag.Length > 0 Then
                            Try
                                ' With parcel service the full delivery address and contact fields
                                ' are sent with mode "paketdienst". Otherwise those fields are
                                ' sent empty with mode "tour".
                                If RadioButtonPaketdienst.Checked = True Then
                                    If myWebService.openTransOrderVersionEasyOrder("LAGERAUFTRAG", "easyorder " & My.Application.Info.Version.ToString, "YOUR_APP_KEY", LaenderModul.LaenderKuerzel, common.BELSAROKundennummer, common.KundennameAusKundenzugang, Firma, LabelKostenstelle.Text, Auftrag, TextBoxAuftragsbemerkung.Text, "", "", TextBoxLiefName1.Text, TextBoxLiefName2.Text, "", TextBoxLiefStr.Text, TextBoxLiefPLZ.Text, TextBoxLiefOrt.Text, TextBoxLiefLand.Text, TextBoxKontaktName.Text, TextBoxLiefTel.Text, "paketdienst", CheckBoxTeillieferung.Checked, DateTimePickerWunschLiefertermin.Value.ToShortDateString, "") = "true" Then
                                        'Bestellung Speichern
                                        BestelltenAuftragSpeichern(Firma, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, lagerArtikel, "", "", "Bestellt", "")
                                        ' Set only after the service returned "true" and the save
                                        ' ran, so a failed save would leave it false.
                                        lagerGesendet = True
                                    Else
                                        'Fehler beim Senden
                                        myErfolglos += Auftrag
                                        ' The rejected order text is collected for the final
                                        ' message. If both sends fail, both strings are joined one
                                        ' after the other.
                                        myErfolgreich = False
                                    End If
                                Else
                                    ' Tour delivery: same call, with the address and contact
                                    ' fields left empty.
                                    If myWebService.openTransOrderVersionEasyOrder("LAGERAUFTRAG", "easyorder " & My.Application.Info.Version.ToString, "YOUR_APP_KEY", LaenderModul.LaenderKuerzel, common.BELSAROKundennummer, common.KundennameAusKundenzugang, Firma, LabelKostenstelle.Text, Auftrag, TextBoxAuftragsbemerkung.Text, "", "", "", "", "", "", "", "", "", "", "", "tour", CheckBoxTeillieferung.Checked, DateTimePickerWunschLiefertermin.Value.ToShortDateString, "") = "true" Then
                                        'Bestellung Speichern
                                        BestelltenAuftragSpeichern(Firma, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, lagerArtikel, "", "", "Bestellt", "")
                                        lagerGesendet = True
                                    Else
                                        'Fehler beim Senden
                                        myErfolglos += Auftrag
                                        myErfolgreich = False
                                    End If
                                End If
                            Catch ex As Exception
                                ' An order the service could not be asked for counts as refused.
                                myErfolglos += Auftrag
                                myErfolgreich = False
                            End Try
                        End If

                        ' The production order is sent on its own after the stock order. If the
                        ' stock order went through and this one fails, the stock order has already
                        ' been sent and saved, and its positions leave the basket.
                        If Auftrag_2.Length > 0 Then
                            ' The production order uses the second client instance with the
                            ' "FERTIGUNG" order type; the remaining arguments match the stock
                            ' call.
                            Try
                                If RadioButtonPaketdienst.Checked = True Then
                                    If myDelmiWebService.openTransOrderVersionEasyOrder("FERTIGUNG", "easyorder " & My.Application.Info.Version.ToString, "YOUR_APP_KEY", LaenderModul.LaenderKuerzel, common.BELSAROKundennummer, common.KundennameAusKundenzugang, Firma, LabelKostenstelle.Text, Auftrag_2, TextBoxAuftragsbemerkung.Text, "", "", TextBoxLiefName1.Text, TextBoxLiefName2.Text, "", TextBoxLiefStr.Text, TextBoxLiefPLZ.Text, TextBoxLiefOrt.Text, TextBoxLiefLand.Text, TextBoxKontaktName.Text, TextBoxLiefTel.Text, "paketdienst", CheckBoxTeillieferung.Checked, DateTimePickerWunschLiefertermin.Value.ToShortDateString, "") = "true" Then
                                        'Bestellung Speichern
                                        BestelltenAuftragSpeichern(Firma, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, fertigungArtikel, "", "", "Bestellt", "")
                                    Else
                                        'Fehler beim Senden
                                        myErfolglos += Auftrag_2
                                        ' A refused production order is reported like a refused
                                        ' stock order.
                                        myErfolgreich = False
                                    End If
                                Else
                                    If myDelmiWebService.openTransOrderVersionEasyOrder("FERTIGUNG", "easyorder " & My.Application.Info.Version.ToString, "YOUR_APP_KEY", LaenderModul.LaenderKuerzel, common.BELSAROKundennummer, common.KundennameAusKundenzugang, Firma, LabelKostenstelle.Text, Auftrag_2, TextBoxAuftragsbemerkung.Text, "", "", "", "", "", "", "", "", "", "", "", "tour", CheckBoxTeillieferung.Checked, DateTimePickerWunschLiefertermin.Value.ToShortDateString, "") = "true" Then
                                        'Bestellung Speichern
                                        BestelltenAuftragSpeichern(Firma, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, fertigungArtikel, "", "", "Bestellt", "")
                                    Else
                                        'Fehler beim Senden
                                        myErfolglos += Auftrag_2
                                        ' Same handling as the parcel-service branch.
                                        myErfolgreich = False
                                    End If
                                End If
                            Catch ex As Exception
                                ' An exception during the production send counts as a refusal.
                                myErfolglos += Auftrag_2
                                myErfolgreich = False
                            End Try
                        End If


                        ' Stock positions that were already sent leave the basket when a later
                        ' send fails, so a new attempt does not send them again.
                        If myErfolgreich = False AndAlso lagerGesendet = True Then
                            ' The loop runs over the separate list, not over the table, so
                            ' removing rows does not disturb the iteration. Production rows and
                            ' rows with zero quantity stay in the basket.
                            For Each Zeile As System.Data.DataRow In lagerZeilen
                                DsLorvinixDB1.Auftragspositionen.Rows.Remove(Zeile)
                            Next
                            ' Saves the reduced basket so the remaining positions are kept.
                            letzteOffeneBestellungSpeichern()
                        End If

                        ' Also reached when no position had a positive quantity: both strings are
                        ' then empty, nothing is sent, and the basket is cleared with the success
                        ' message.
                        If myErfolgreich = True Then
                            ' ***************************** gesammtliche AUFTRAGDRUCKEN *************************
                            'Drucken: 
                            If Modus = "VBHandPrint" Then
                                ' Printing is started while the table still holds the positions,
                                ' before Clear runs.
                                If DsLorvinixDB1.Auftragspositionen.Count > 0 Then
                                    ' Cancelling the print dialog skips only the print; the basket
                                    ' is still cleared.
                                    If Me.PrintDialogListe.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        Me.PrintDocumentListe.Print()
                                    End If
                                End If
                            End If

                            ' When myErfolgreich is false and no stock order went through, this is
                            ' skipped and the whole basket stays for a retry.
                            DsLorvinixDB1.Auftragspositionen.Clear()
                            letzteOffeneBestellungSpeichern()
                            '               "Auftrag wurde erfolgreich bestellt."
                            MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                        Else
                            '           "Folgende Artikel konnten nicht bestellt werden:" 
                            MsgBox(lang_messages_FolgendeArtikelKonntenNicht & vbNewLine & vbNewLine & myErfolglos)
                        End If
                    Else
                        ' Shown when collecting the positions threw.
                        MsgBox(lang_messages_SammelkorbPruefen)
                    End If
                Else
                    'Kundenname angeben
                    MsgBox(lang_messages_KommissionEingeben)
                End If
            Else
                ' Reached when the basket table has no rows.
                MsgBox(lang_messages_KeineArtikelVorhanden)
            End If
        Else
            ' Reached when LieferadressePruefen returns anything but True; nothing else is
            ' checked.
            MsgBox(lang_messages_LieferadressePruefen)
        End If
    End Sub
#End Region
#Region " === private sub AuftragStartenBelgienSylevio(Modus)"
    ''' <summary>
    ''' Belgian orders go through one service with the BELSARO24 login. All positions are sent in
    ''' one string, with no split between stock and production.
    ''' </summary>
    Private Sub AuftragStartenBelgienSylevio(ByVal Modus As String)
        ' This routine has no delivery address check; only a non-empty basket and a Kommission are
        ' required.
        If DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
            ' ***************************** PRÜFEN OB EIN NAME VORHANDEN IST ***************************
            If TextBoxKommission.TextLength > 0 Then

                'webservice
                Dim webService As New ws_belsaro24_be_OrderSystem.orderSystemBelgium

                ' Same proxy setup as the other routines, applied to the single client.
                Try
                    If My.Settings.ProxyBetriebAn = True Then
                        'Proxyeinstellungen ermitteln:
                        Dim myProxy As System.Net.IWebProxy
                        If My.Settings.ProxyStandardUebernehmen = True Then
                            'Einstellungen übernehmen:
                            myProxy = System.Net.WebRequest.DefaultWebProxy
                        Else
                            myProxy = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            'Proxyauthentifizierung ein?
                            If My.Settings.ProxyBenutzerdatenAn = True Then
                                'Proxy Passwort entschlüsseln:
                                Dim proxyPass As String = String.Empty
                                Try
                                    Dim pc As New passwordcrypt("YOUR_CRYPT_KEY")
                                    proxyPass = pc.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    proxyPass = String.Empty
                                End Try

                                If My.Settings.ProxyDomaen <> "" Then
                                    myProxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, proxyPass, My.Settings.ProxyDomaen)
                                Else
                                    myProxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, proxyPass)
                                End If
                            End If
                        End If
                        webService.Proxy = myProxy
                    End If
                Catch
                End Try

                ' Every sent position goes into this one list, which is saved as a whole after a
                ' successful send.
                Dim alleArtikel As New List(Of Artikel)

                Dim Auftrag As String = String.Empty
                ' Any exception during collection stops the send and shows the basket message.
                Dim hatFehler As Boolean = False

                'Aufträge sammeln
                Try
                    For i = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
                        If DsLorvinixDB1.Auftragspositionen(i).Bestellmenge > 0 Then
                            With DsLorvinixDB1.Auftragspositionen(i)
                                ' The custom format "#.##0" always writes three decimal places.
                                ' The culture's decimal separator is then replaced by a point; for
                                ' example 2.5 becomes "2,500" under a comma culture and is sent as
                                ' "2.500".
                                Auftrag &= (.BELSAROArtikelnummer & ";" & Replace(.Bestellmenge.ToString("#.##0"), ",", ".") & ";" & .Bezeichnungkurz & "|")

                                'zum senden vorbereiten
                                '                     Artikelnummer,     Bezeichnungkurz,  EAN, ProduzentenArtikelnummer, Kundenartikelnummer, VK_Brutto, Bestellmenge
                                alleArtikel.Add(New Artikel(.BELSAROArtikelnummer, .Bezeichnungkurz, .EAN, .ProduzentenArtikelnummer, "", 0.0, .Bestellmenge))
                            End With
                        End If
                    Next
                Catch
                    hatFehler = True
                End Try

                If hatFehler = False Then
                    'webservice BELSARO24: login, password, debitorNr, kundenname, referenz, deliveryDate, title, articles
                    Dim myErfolgreich As Boolean = True
                    ' Holds the rejected order string for the final message.
                    Dim myErfolglos As String = String.Empty

                    If Auftrag.Length > 0 Then
                        ' Passes the raw Kommission without the fixed settings prefix, the
                        ' requested delivery date as a short date string, and the form caption as
                        ' the title. Only "true" counts as accepted.
                        If webService.addOrderVersion1(BELSARO24Username, BELSARO24Userpass, common.BELSAROKundennummer, common.KundennameAusKundenzugang, TextBoxKommission.Text, DateTimePickerWunschLiefertermin.Value.ToShortDateString, Me.Text, Auftrag) = "true" Then
                            ' The saved order uses the Kommission text in the place where the
                            ' other routine passes Firma.
                            BestelltenAuftragSpeichern(TextBoxKommission.Text, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, alleArtikel, "", "", "Bestellt", "")
                        Else
                            'Fehler beim Senden
                            myErfolglos += Auftrag
                            ' On refusal the basket is kept in full, since there is only one send
                            ' to undo.
                            myErfolgreich = False
                        End If
                    End If

                    ' Also reached with an empty order string when no position had a positive
                    ' quantity, which clears the basket with the success message.
                    If myErfolgreich = True Then
                        '*** gesammtliche AUFTRAGDRUCKEN ***
                        If Modus = "VBHandPrint" Then
                            If DsLorvinixDB1.Auftragspositionen.Count > 0 Then
                                ' Printing is started before Clear while the positions are still
                                ' in the table.
                                If PrintDialogListe.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    Me.PrintDocumentListe.Print()
                                End If
                            End If
                        End If

                        ' Clearing and saving happen only after an accepted send.
                        DsLorvinixDB1.Auftragspositionen.Clear()
                        letzteOffeneBestellungSpeichern()
                        '               "Auftrag wurde erfolgreich bestellt."
                        MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                    Else
                        '           "Folgende Artikel konnten nicht bestellt werden:" 
                        MsgBox(lang_messages_FolgendeArtikelKonntenNicht & vbNewLine & vbNewLine & myErfolglos)
                    End If
                Else
                    ' Shown when collecting the positions threw; nothing was sent.
                    MsgBox(lang_messages_SammelkorbPruefen)
                End If
            Else
                'Kundenname angeben
                MsgBox(lang_messages_KommissionEingeben)
            End If
        Else
            ' Reached when the basket table has no rows.
            MsgBox(lang_messages_KeineArtikelVorhanden)
        End If
    End Sub
#End Region

#End Region

End Class
