' Turns the basket rows in DsLorvinixDB1.Auftragspositionen into an order for one of two web
' services, then handles the basket, delivery mode and print-setup events around it. Both send
' methods check, in order, the delivery address, a non-empty basket and a commission text. They
' then set an optional proxy from My.Settings and collect every position with a quantity above
' zero. They call the service and, on success, store the order with BestelltenAuftragSpeichern,
' print if asked, empty the basket and call letzteOffeneBestellungSpeichern. Printing must happen
' before the basket is cleared, because BeginPrint counts the same rows.
Imports System.Drawing.Printing


Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Modus "VBHandPrint" adds a print dialog after a successful send; any other value skips
    ''' printing. Each failed precondition ends with its own message box and nothing is sent.
    ''' </summary>
    Private Sub FertigungsauftragStarten(ByVal Modus As String)
        If LieferadressePruefen() = True Then
            If DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
                If Me.TextBoxKommission.TextLength > 0 Then
                    ' The service object is created before the proxy block so the proxy can be
                    ' assigned to it; if proxy mode is off it keeps its own default.
                    Dim LogosdbInterface = New BelriLin.ws_lorvinix_OrderV1.belsaroTransOrder
                    Try
                        ' Any exception inside this block is swallowed by the empty Catch, so the
                        ' order is still sent, only without the proxy assignment.
                        If My.Settings.ProxyBetriebAn = True Then
                            Dim wpConfig As System.Net.IWebProxy

                            ' Either the system default proxy is taken as it is, or one is built
                            ' from the stored address and port, optionally with credentials.
                            If My.Settings.ProxyStandardUebernehmen = True Then
                                wpConfig = System.Net.WebRequest.DefaultWebProxy
                            Else
                                wpConfig = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                                If My.Settings.ProxyBenutzerdatenAn = True Then
                                    Dim entschülsselin As String = String.Empty
                                    ' If decryption throws, the password becomes empty and the
                                    ' credentials are still set with the user name.
                                    Try : Dim pwcrpt As New passwordcrypt("PROXY_PASSWORD_KEY") : entschülsselin = pwcrpt.passwortentschluesseln(My.Settings.ProxyPasswort) : Catch ex As Exception : entschülsselin = String.Empty : End Try
                                    ' A non-empty domain selects the three-argument
                                    ' NetworkCredential; otherwise only user and password are
                                    ' passed.
                                    If My.Settings.ProxyDomaen <> "" Then
                                        wpConfig.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, entschülsselin, My.Settings.ProxyDomaen)
                                    Else
                                        wpConfig.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, entschülsselin)
                                    End If
                                End If
                            End If
                            LogosdbInterface.Proxy = wpConfig
                        End If
                    Catch
                    End Try

                    ' Two views of the same positions are built: the Artikel list for saving the
                    ' order locally, and a delimited string for the service call.
                    Dim Aufzugebendeartikel = New List(Of Artikel)
                    Dim Bestellte_Artikel = String.Empty

                    ' STOP becomes True if reading any row throws, which aborts the whole send
                    ' with the basket-check message.
                    Dim [STOP] As Boolean = False
                    Try
                        For i = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1 Step 1
                            ' Rows with a quantity of zero or less are skipped. If every row is
                            ' skipped, the service is still called with an empty article string.
                            If DsLorvinixDB1.Auftragspositionen.Item(i).Bestellmenge > 0 Then
                                With DsLorvinixDB1.Auftragspositionen.Item(i)
                                    ' Each position adds fixed field order plus a trailing "|".
                                    ' Quantity 2,5 becomes "2.5" because Replace turns the number
                                    ' into text first. Article 4711 then gives "4711;2.5;<short
                                    ' text>;ALT_ID;<commission>;BREITE;<width>;HOEHE;<height>;INFO1;<remark>|".
                                    Bestellte_Artikel &= .BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & .Bezeichnungkurz & ";ALT_ID;" & .Artikelkommission & ";" & _
                                         "BREITE;" & .Breite & ";HOEHE;" & .Hoehe & ";INFO1;" & .Artikelzusatzbemerkung & "|"
                                    ' The fifth and sixth constructor arguments are passed as an
                                    ' empty string and Nothing; only number, text, EAN, producer
                                    ' number and quantity come from the row.
                                    Dim Artik = New Artikel(.BELSAROArtikelnummer, .Bezeichnungkurz, .EAN, .ProduzentenArtikelnummer, String.Empty, Nothing, .Bestellmenge)
                                    Aufzugebendeartikel.Add(Artik)
                                End With
                            End If
                        Next
                    Catch
                        [STOP] = True
                    End Try

                    If [STOP] = False Then
                        ' Parcel delivery sends the typed address fields and "paketdienst". The
                        ' Else branch sends empty address fields and "tour" with otherwise
                        ' identical arguments.
                        If RadioButtonPaketdienst.Checked = True Then
                            ' Only the exact string "true" counts as success. Any other answer
                            ' skips every following step and shows no message, so the basket stays
                            ' filled.
                            If LogosdbInterface.openTransOrderVersion1Fertigung(
                            "", "", "WEBSERVICE_KEY_PLACEHOLDER", LaenderModul.LaenderKuerzel, BELSAROKundennummer, Me.TextBoxKommission.Text, LabelKostenstelle.Text,
                            Bestellte_Artikel, TextBoxAuftragsbemerkung.Text, String.Empty, String.Empty,
                            Me.TextBoxLiefName1.Text, Me.TextBoxLiefName2.Text, "", Me.TextBoxLiefStr.Text, Me.TextBoxLiefPLZ.Text, Me.TextBoxLiefOrt.Text, Me.TextBoxLiefLand.Text,
                            Me.TextBoxKontaktName.Text, Me.TextBoxLiefTel.Text, "paketdienst", CheckBoxTeillieferung.Checked) = "true" Then

                                ' The order is stored with status "Bestellt" and empty
                                ' order-number fields, because this service returns no number that
                                ' the code reads.
                                BestelltenAuftragSpeichern(TextBoxKommission.Text, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, Aufzugebendeartikel, "", "", "Bestellt", "")
                                'Drucken
                                If Modus = "VBHandPrint" Then
                                    ' This runs before Clear, so the print job still sees the
                                    ' rows. Clearing first would make the count zero and skip
                                    ' printing.
                                    If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 Then
                                        If Me.PrintDialogListe.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                            Me.PrintDocumentListe.Print()
                                        End If
                                    End If
                                End If

                                ' After a successful send the form resets: basket emptied,
                                ' commission and remark blanked, partial delivery checked again.
                                DsLorvinixDB1.Auftragspositionen.Clear()
                                TextBoxKommission.Text = ""
                                TextBoxAuftragsbemerkung.Text = ""
                                CheckBoxTeillieferung.Checked = True
                                ' Called after Clear, in the same order as in SammelkorbLoeschen.
                                letzteOffeneBestellungSpeichern()
                                MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                            End If

                        ElseIf LogosdbInterface.openTransOrderVersion1Fertigung(
                       "", "", "WEBSERVICE_KEY_PLACEHOLDER", LaenderModul.LaenderKuerzel, BELSAROKundennummer, Me.TextBoxKommission.Text, LabelKostenstelle.Text,
                            Bestellte_Artikel, TextBoxAuftragsbemerkung.Text, String.Empty, String.Empty, "", "", "", "", "", "", "", "", "", "tour", CheckBoxTeillieferung.Checked) = "true" Then
                            ' Tour branch: same save, print and reset steps. Here the text fields
                            ' are reset before Clear, which does not matter because printing has
                            ' already happened.
                            BestelltenAuftragSpeichern(TextBoxKommission.Text, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, Aufzugebendeartikel, "", "", "Bestellt", "")
                            'Drucken
                            If Modus = "VBHandPrint" Then
                                If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 Then
                                    If Me.PrintDialogListe.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                        Me.PrintDocumentListe.Print()
                                    End If
                                End If
                            End If

                            TextBoxKommission.Text = ""
                            TextBoxAuftragsbemerkung.Text = ""
                            CheckBoxTeillieferung.Checked = True
                            DsLorvinixDB1.Auftragspositionen.Clear()
                            letzteOffeneBestellungSpeichern()
                            MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                        End If

                    Else
                        ' Reached only when reading the positions threw; no service call was made.
                        MsgBox(lang_messages_SammelkorbPruefen)
                    End If

                Else
                    MsgBox(lang_messages_KommissionEingeben)
                End If
            Else
                MsgBox(lang_messages_KeineArtikelVorhanden)
            End If
        Else
            MsgBox(lang_messages_LieferadressePruefen)
        End If
    End Sub


    ''' <summary>
    ''' Same checks as FertigungsauftragStarten, but the order is sent as XML to the order service
    ''' with the stored BELSARO24 user data. On success, the returned order number is saved with
    ''' the order.
    ''' </summary>
    Private Sub AuftragStartenBELSAROIntern(ByVal Modus As String, ByVal Auftragsart As String)
        '' Modus = VBHandPrint  --> Dann wird nach dem Erzeugen des Auftrages ein Druckdialog und dann die Druckfunktion aufgerufen
        BELSAROAuftragsnummer = String.Empty
        ' The order number is blanked first so a value left over from an earlier attempt is not
        ' saved with this order.
        If LieferadressePruefen() = True Then
            If DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
                If Me.TextBoxKommission.TextLength > 0 Then
                    ' A different service class from the one in FertigungsauftragStarten, with the
                    ' same proxy logic applied to it.
                    Dim BELSARO24Interface = New BelriLin.ws_belsaro24_order.OrderService
                    Try
                        If My.Settings.ProxyBetriebAn = True Then
                            Dim wpConfig As System.Net.IWebProxy

                            If My.Settings.ProxyStandardUebernehmen = True Then
                                wpConfig = System.Net.WebRequest.DefaultWebProxy
                            Else
                                wpConfig = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                                If My.Settings.ProxyBenutzerdatenAn = True Then
                                    Dim entschülsselin As String = String.Empty
                                    Try : Dim pwcrpt As New passwordcrypt("PROXY_PASSWORD_KEY") : entschülsselin = pwcrpt.passwortentschluesseln(My.Settings.ProxyPasswort) : Catch ex As Exception : entschülsselin = String.Empty : End Try
                                    If My.Settings.ProxyDomaen <> "" Then
                                        wpConfig.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, entschülsselin, My.Settings.ProxyDomaen)
                                    Else
                                        wpConfig.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, entschülsselin)
                                    End If
                                End If
                            End If

                            BELSARO24Interface.Proxy = wpConfig
                        End If
                    Catch
                    End Try
                    Dim Aufzugebendeartikel = New List(Of Artikel)
                    ' Each service article carries only quantity and article number; text, EAN and
                    ' producer number go only into the local Artikel list.
                    Dim ArtikelBELSARO24 = New List(Of belsaro24Article)
                    Dim Bestellte_Artikel = String.Empty
                    Dim [STOP] As Boolean = False
                    Try
                        For i = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1 Step 1
                            If DsLorvinixDB1.Auftragspositionen.Item(i).Bestellmenge > 0 Then
                                With DsLorvinixDB1.Auftragspositionen.Item(i)
                                    ArtikelBELSARO24.Add(New belsaro24Article(.Bestellmenge, .BELSAROArtikelnummer))
                                    Aufzugebendeartikel.Add(New Artikel(.BELSAROArtikelnummer, .Bezeichnungkurz, .EAN, .ProduzentenArtikelnummer, String.Empty, Nothing, .Bestellmenge))
                                End With
                            End If
                        Next
                    Catch
                        [STOP] = True
                    End Try
                    If [STOP] = False Then
                        Dim OK As Boolean = False
                        Dim fehleranzahl As String = String.Empty
                        ' If no row had a quantity above zero, no request is sent, OK stays False
                        ' and the failure message is shown.
                        If ArtikelBELSARO24.Count > 0 Then
                            ' The request is authenticated with the stored BELSARO24 user name and
                            ' password passed to the constructor.
                            Dim BestellungMelravo As New belsaro24Order(BELSARO24Username, BELSARO24Userpass)
                            With BestellungMelravo
                                .Kommission = TextBoxKommission.Text
                                .Lieferadresse = LabelKostenstelle.Text
                                .Artikelliste = ArtikelBELSARO24
                                ' A checked partial-delivery box sets Teillieferungsverbot to "1".
                                ' Unchecked leaves the property at whatever belsaro24Order starts
                                ' with.
                                If CheckBoxTeillieferung.Checked = True Then
                                    .Teillieferungsverbot = "1"
                                End If
                            End With
                            ' The whole order, including credentials, is turned into one XML
                            ' string and sent in a single call.
                            Dim XMLclassKopf = BestellungMelravo.getRequestXMLOrderString(2)
                            Try
                                Dim XMLresult As String = BELSARO24Interface.orderRequestXml(XMLclassKopf)
                                ' The answer is parsed by the same order object. Success both
                                ' returns True and fills Auftragsnummer, which must be copied
                                ' before saving so the number is stored with the order.
                                If BestellungMelravo.resultDataOrderNumberXMLImport(XMLresult) = True Then
                                    Me.BELSAROAuftragsnummer = BestellungMelravo.Auftragsnummer
                                    BestelltenAuftragSpeichern(TextBoxKommission.Text, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, Aufzugebendeartikel, BELSAROAuftragsnummer, "", "Bestellt", "")
                                    OK = True
                                End If
                            Catch ex As Exception
                                ' A service that cannot be reached leaves OK False, as an unreadable answer does.
                            End Try

                        End If
                        ' Printing and basket clearing follow only a confirmed order number. A
                        ' failed send keeps the basket so the user can retry.
                        If OK = True Then
                            If Modus = "VBHandPrint" Then
                                If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 Then
                                    If Me.PrintDialogListe.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                        Me.PrintDocumentListe.Print()
                                    End If
                                End If
                            End If
                            ' Blanked again after saving, so the field holds a number only during
                            ' a successful send.
                            BELSAROAuftragsnummer = String.Empty
                            DsLorvinixDB1.Auftragspositionen.Clear()
                            letzteOffeneBestellungSpeichern()
                            MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                        Else
                            ' Failure from an empty article list, an unreachable service or an
                            ' answer without an order number all end here.
                            MsgBox(lang_messages_FolgendeArtikelKonntenNicht & vbNewLine & vbNewLine & fehleranzahl)
                        End If

                    Else
                        MsgBox(lang_messages_SammelkorbPruefen)
                    End If

                Else
                    MsgBox(lang_messages_KommissionEingeben)
                End If
            Else
                MsgBox(lang_messages_KeineArtikelVorhanden)
            End If
        Else
            MsgBox(lang_messages_LieferadressePruefen)
        End If
    End Sub



    ''' <summary>
    ''' The menu entry only delegates, so the same reset can be used elsewhere.
    ''' </summary>
    Private Sub AuftragLöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuftragLöschenToolStripMenuItem.Click
        SammelkorbLoeschen()
    End Sub
    ''' <summary>
    ''' Checking RadioButtonTour raises its CheckedChanged handler when it was not already checked,
    ''' which disables the address fields and may load the default delivery address.
    ''' </summary>
    Private Sub SammelkorbLoeschen()
        DsLorvinixDB1.Auftragspositionen.Clear()
        letzteOffeneBestellungSpeichern()
        TextBoxKommission.Text = "" ''Kommision löschen
        TextBoxAuftragsbemerkung.Text = ""
        RadioButtonTour.Checked = True
        CheckBoxTeillieferung.Checked = True
    End Sub
    ''' <summary>
    ''' Handling DataError replaces the grid's default error dialog with a plain message box showing
    ''' only the exception text.
    ''' </summary>
    Private Sub DataGridViewArtikel_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridViewArtikel.DataError
        MsgBox(e.Exception.Message)
    End Sub


    ''' <summary>
    ''' What happens depends on LaenderKennzeichen. "DeutschlandInternNeu2014" reloads without a
    ''' dialog. The two other German variants show the access-data dialog and reload both settings
    ''' and cost centers. The other listed countries reload settings only. An unlisted value does
    ''' nothing.
    ''' </summary>
    Private Sub BELSAROZugangsdatenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BELSAROZugangsdatenToolStripMenuItem.Click
        Select Case LaenderKennzeichen
            Case "Deutschland"
                Dim formBELSAROEinstellungen = New BELSAROZugangsdaten
                formBELSAROEinstellungen.ShowDialog()
                starteinstellungen()
                KostenstellenUndMengeneinheitenLaden()
            Case "DeutschlandInternNeu2014"
                starteinstellungen()
                KostenstellenUndMengeneinheitenLaden()
            Case "DeutschlandThemenShopMontage"
                Dim formBELSAROEinstellungen = New BELSAROZugangsdaten
                formBELSAROEinstellungen.ShowDialog()
                starteinstellungen()
                KostenstellenUndMengeneinheitenLaden()
            Case "BelgienSylevio"
                Dim formBELSAROEinstellungen = New BELSAROZugangsdaten
                formBELSAROEinstellungen.ShowDialog()
                starteinstellungen()
            Case "Belgien"
                Dim formBELSAROEinstellungen = New BELSAROZugangsdaten
                formBELSAROEinstellungen.ShowDialog()
                starteinstellungen()
            Case "Griechenland"
                Dim formBELSAROEinstellungen = New BELSAROZugangsdaten
                formBELSAROEinstellungen.ShowDialog()
                starteinstellungen()
            Case "Italien"
                Dim formBELSAROEinstellungen = New BELSAROZugangsdaten
                formBELSAROEinstellungen.ShowDialog()
                starteinstellungen()
        End Select
    End Sub

    ''' <summary>
    ''' Shown with Show rather than ShowDialog, so the start form stays usable while the scan window
    ''' is open.
    ''' </summary>
    Private Sub ArtikelHinzufügenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim ArtikelFenster = New ArtikelScan
        ArtikelFenster.Show()
    End Sub

    ''' <summary>
    ''' This fires on both checking and unchecking. The address fields follow the parcel state,
    ''' except the country field, which stays disabled either way.
    ''' </summary>
    Private Sub RadioButtonPaketdienst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPaketdienst.CheckedChanged
        Me.TextBoxLiefName1.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefName2.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefOrt.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefPLZ.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefStr.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxHausnummer.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefTel.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefLand.Enabled = False
        Me.TextBoxKontaktName.Enabled = RadioButtonPaketdienst.Checked

        ' On selection the country is fixed to "DE" and the cost-center label to "90", and the
        ' user is warned that only parcel-capable articles can go to a free address.
        Select Case RadioButtonPaketdienst.Checked
            Case True
                Me.LinkLabelLieferanschriftwaehlen.Enabled = False
                Me.TextBoxLiefLand.Text = "DE"
                LabelKostenstelle.Text = "90"
                MsgBox("Unbedingt beachten! " & vbNewLine & vbNewLine & "Nur Artikel, die mit Paketdienst versendet werden können, können an eine freie Lieferadresse versendet werden.", , "Achtung")
        End Select

    End Sub

    ''' <summary>
    ''' Enabling follows RadioButtonPaketdienst.Checked, so when Tour is selected the address fields
    ''' are disabled. Color.Empty returns each field to its default background.
    ''' </summary>
    Private Sub RadioButtonTour_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTour.CheckedChanged
        Me.TextBoxLiefName1.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefName2.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefOrt.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefPLZ.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefStr.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxHausnummer.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefTel.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefLand.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxKontaktName.Enabled = RadioButtonPaketdienst.Checked
        Me.TextBoxLiefName1.BackColor = Color.Empty
        Me.TextBoxLiefName2.BackColor = Color.Empty
        Me.TextBoxLiefOrt.BackColor = Color.Empty
        Me.TextBoxLiefPLZ.BackColor = Color.Empty
        Me.TextBoxLiefStr.BackColor = Color.Empty
        Me.TextBoxHausnummer.BackColor = Color.Empty
        Me.TextBoxLiefTel.BackColor = Color.Empty
        Me.TextBoxLiefLand.BackColor = Color.Empty
        Me.TextBoxKontaktName.BackColor = Color.Empty

        Select Case RadioButtonTour.Checked
            Case True
                Me.TextBoxKontaktName.Text = ""
                Me.LinkLabelLieferanschriftwaehlen.Enabled = True
                ' The default delivery address is loaded only when a customer number is known;
                ' otherwise the address fields keep their content.
                If BELSAROKundennummer.Length > 0 Then
                    LieferadressenStandardWaehlen()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Resets the page state for each print job from the current basket. The page count assumes 20
    ''' positions per page: 45 rows give Ceiling(2.25) = 3 pages, and 0 rows give 0 pages.
    ''' </summary>
    Private Sub PrintDocumentListe_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocumentListe.BeginPrint
        DruckerPositionszaehler = 0
        DruckerPositionGesamtAnzahl = DsLorvinixDB1.Auftragspositionen.Rows.Count
        DruckerSeitenAnzahl = Math.Ceiling(DruckerPositionGesamtAnzahl / 20)
        DruckerSeite = 1
    End Sub

End Class
