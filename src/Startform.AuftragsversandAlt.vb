' Sends the order positions collected on the start form to the Lorvinix order web service, then
' saves, optionally prints and clears them. AuftragStarten first checks the delivery address, that
' at least one position exists and that a commission text is entered. It then sets up an optional
' proxy and builds the basket twice: as a delimited string for the service and as an Artikel list
' for local saving. The service is called in parcel or tour mode, depending on the radio button.
' Only a reply of "true" leads to saving, printing, clearing the form and the success message.
Imports System.Data.SqlClient
Imports System.ServiceModel
Imports System.Xml
Imports BelriLin.ws_lorvinix_BasicsV1
Imports BelriLin.ws_lorvinix_ArticleV2
Imports BelriLin.ws_lorvinix_OrderV1

Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Modus only changes the outcome when it equals "VBHandPrint", which offers the print dialog
    ''' after a successful send; any other value sends without printing.
    ''' </summary>
    Private Sub AuftragStarten(ByVal Modus As String)

        'Prüfungen ob gesammelt werden kann
        If LieferadressePruefen() Then
            ' The positions table is the shared basket; it is read here and cleared only after a
            ' successful send.
            If DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
                If TextBoxKommission.TextLength > 0 Then

                    '*******************************************************************************************************************************
                    'Lorvinix-Webservice einbinden
                    Dim belsaroOrder = New ws_lorvinix_OrderV1.belsaroTransOrder

                    'Für den Fall eines Proxyservers
                    Try
                        ' Any exception while building the proxy is swallowed by the surrounding
                        ' Catch. If it happens before the assignment at the end, the client keeps
                        ' its own default proxy setting and the order is still sent.
                        If My.Settings.ProxyBetriebAn Then
                            Dim myproxy As System.Net.IWebProxy

                            'Proxyadresse und Proxyport aus der Option entnehmen und den Proxy setzen
                            If My.Settings.ProxyStandardUebernehmen Then
                                ' With the system default proxy, the stored user name and password
                                ' below are not applied.
                                myproxy = System.Net.WebRequest.DefaultWebProxy
                            Else
                                myproxy = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                                'Ist ein Benutzername hinterlegt
                                If My.Settings.ProxyBenutzerdatenAn Then
                                    'Wenn eine lokale Anmeldung gefordert wird, wird der Benutzername und ein Passwort angegeben
                                    Dim kennwort As String = String.Empty
                                    Try
                                        ' If decryption throws, the password falls back to empty,
                                        ' so credentials are still set, with the stored user name
                                        ' and an empty password.
                                        Dim pwcrpt As New passwordcrypt("CRYPT_KEY_PLACEHOLDER")
                                        kennwort = pwcrpt.passwortentschluesseln(My.Settings.ProxyPasswort)
                                    Catch ex As Exception
                                        kennwort = String.Empty
                                    End Try
                                    ' A non-empty domain selects the three-argument
                                    ' NetworkCredential; otherwise only user name and password are
                                    ' passed.
                                    If Not My.Settings.ProxyDomaen = "" Then
                                        myproxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, kennwort, My.Settings.ProxyDomaen)
                                    Else
                                        myproxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, kennwort)
                                    End If
                                End If

                            End If
                            belsaroOrder.Proxy = myproxy
                        End If
                    Catch
                        'STD: nichts machen
                    End Try

                    ' The list keeps the full article data for BestelltenAuftragSpeichern, while
                    ' the string below is what the web service receives.
                    Dim komplettWarenkorb As New List(Of Artikel)
                    Dim Warenkorb As String = String.Empty

                    ' Nothing for a Boolean is False, so the flag starts as False and only the
                    ' Catch below sets it.
                    Dim Fehler As Boolean = Nothing
                    Try
                        For x = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
                            ' Positions with a quantity of zero or less are left out of both the
                            ' string and the list.
                            If (DsLorvinixDB1.Auftragspositionen.Item(x).Bestellmenge > 0) Then
                                ' Each position becomes "number;quantity;short name|". The
                                ' quantity is converted with the current culture and commas are
                                ' swapped for dots, so 2,5 becomes "2.5".
                                Warenkorb = Warenkorb & DsLorvinixDB1.Auftragspositionen.Item(x).BELSAROArtikelnummer & ";" & Replace(DsLorvinixDB1.Auftragspositionen.Item(x).Bestellmenge, ",", ".") & ";" & DsLorvinixDB1.Auftragspositionen.Item(x).Bezeichnungkurz & "|"

                                With DsLorvinixDB1.Auftragspositionen.Item(x)
                                    komplettWarenkorb.Add(New Artikel(.BELSAROArtikelnummer, .Bezeichnungkurz, .EAN, .ProduzentenArtikelnummer, "", 0, .Bestellmenge))
                                End With

                            End If
                        Next
                    Catch
                        ' Any exception while reading a row, such as a typed column that is null,
                        ' aborts the whole basket and leads to the "check basket" message instead
                        ' of a send.
                        Fehler = True
                    End Try
                    If Fehler = False Then

                        If RadioButtonPaketdienst.Checked = True Then

                            ' Parcel mode passes the delivery address and contact fields from the
                            ' form, along with the service mode "paketdienst".
                            Dim paketdienstbestellung As String = belsaroOrder.openTransOrderVersion1("", "", "SERVICE_KEY_PLACEHOLDER", "01", BELSAROKundennummer, TextBoxKommission.Text, LabelKostenstelle.Text, Warenkorb, TextBoxAuftragsbemerkung.Text, "", "", TextBoxLiefName1.Text, TextBoxLiefName2.Text, "", TextBoxLiefStr.Text, TextBoxLiefPLZ.Text, TextBoxLiefOrt.Text, TextBoxLiefLand.Text, TextBoxKontaktName.Text, TextBoxLiefTel.Text, "paketdienst", CheckBoxTeillieferung.Checked)
                            ' Any reply other than "true" ends the method without a message, so
                            ' the positions stay in the table for another attempt.
                            If paketdienstbestellung = "true" Then
                                ' Auftragsdaten werden in die Auftrags-DB eingetragen
                                BestelltenAuftragSpeichern(TextBoxKommission.Text, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, komplettWarenkorb, "", "", "Bestellt", "")

                                'Initiert das Ausdrucken der Bestellliste
                                If Modus = "VBHandPrint" Then
                                    ' Printing happens before Clear, so the table still holds the
                                    ' sent positions at this point.
                                    If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 Then
                                        If Me.PrintDialogListe.ShowDialog = DialogResult.OK Then
                                            Me.PrintDocumentListe.Print()
                                        End If
                                    End If
                                End If

                                ' Nach dem Bestellvorgang wird der Warenkorb geleert.
                                DsLorvinixDB1.Auftragspositionen.Clear()
                                TextBoxKommission.Text = ""
                                TextBoxAuftragsbemerkung.Text = ""
                                ' Partial delivery is reset to checked as the default for the next
                                ' order.
                                CheckBoxTeillieferung.Checked = True

                                ' Der Warenkorb wird zur letzOffeneBestellungSpeichern.XML-Datei hinzugefügt.
                                letzteOffeneBestellungSpeichern()

                                MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                            End If
                        Else
                            ' Tour mode sends empty strings for every address and contact field,
                            ' along with the service mode "tour". The local record below still
                            ' stores the first delivery name.
                            Dim tourenbestellung As String = belsaroOrder.openTransOrderVersion1("", "", "SERVICE_KEY_PLACEHOLDER", "01", BELSAROKundennummer, TextBoxKommission.Text, LabelKostenstelle.Text, Warenkorb, TextBoxAuftragsbemerkung.Text, "", "", "", "", "", "", "", "", "", "", "", "tour", CheckBoxTeillieferung.Checked)
                            If tourenbestellung = "true" Then
                                ' Auftragsdaten werden in die Auftrags-DB eingetragen
                                BestelltenAuftragSpeichern(TextBoxKommission.Text, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, komplettWarenkorb, "", "", "Bestellt", "")

                                'Initiert das Ausdrucken der Bestellliste
                                If Modus = "VBHandPrint" Then
                                    If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 Then
                                        If Me.PrintDialogListe.ShowDialog = DialogResult.OK Then
                                            Me.PrintDocumentListe.Print()
                                        End If
                                    End If
                                End If

                                ' Nach dem Bestellvorgang wird der Warenkorb geleert.
                                TextBoxKommission.Text = ""
                                TextBoxAuftragsbemerkung.Text = ""
                                CheckBoxTeillieferung.Checked = True
                                ' Here the table is cleared after the text fields, unlike the
                                ' parcel branch; both orders end in the same state.
                                DsLorvinixDB1.Auftragspositionen.Clear()

                                ' Der Warenkorb wird zur letzOffeneBestellungSpeichern.XML-Datei hinzugefügt.
                                letzteOffeneBestellungSpeichern()

                                MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                            End If
                        End If
                    Else
                        MsgBox(lang_messages_SammelkorbPruefen)
                    End If
                Else
                    MsgBox(lang_messages_KommissionEingeben)
                    ' Nothing is sent without a commission text.
                    Exit Sub
                End If
            Else
                MsgBox(lang_messages_KeineArtikelVorhanden)
                Exit Sub
            End If
        Else
            ' Address problems are reported before the basket or the commission is checked.
            MsgBox(lang_messages_LieferadressePruefen)
        End If
    End Sub


End Class
