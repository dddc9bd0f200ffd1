' Turns the order basket on the form into up to two web-service orders, a stock order and a
' production order, then saves, prints and clears the basket according to the result.
' AuftragStartenNeu reads each basket row with a positive quantity, builds an Artikel for it and
' appends a semicolon-separated position ending in "|" to either the stock string or the
' production string, keeping the matching Artikel objects and rows in parallel lists. Both strings
' are sent through two client instances that share one proxy setup, stock first, and each accepted
' send is saved with BestelltenAuftragSpeichern. Full success clears the basket, partial success
' removes only the accepted rows, and TrennzeichenEntfernen keeps free text from breaking the
' position format.
Imports System.ServiceModel
Imports System.Net

Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    ' ############################################################
    ' ##### Ablauf Abwicklung der neuen easyScan  Bestellung #####
    ' ############################################################
    ''' <summary>
    ''' Runs one order from checks to sending, saving and clearing. The checks come first, in order:
    ''' delivery address, at least one position, a commission text. Each failed check only shows its
    ''' message and sends nothing. Modus "VBHandPrint" asks for a print of the list after a
    ''' successful send.
    ''' </summary>
    Private Sub AuftragStartenNeu(ByVal Modus As String, Optional ByVal BestellungJaNein As Boolean = False)
        ' Stored on the form before any check runs, so it keeps the passed value even when a check
        ' below fails and nothing is sent.
        DruckerBestellungJaNein = BestellungJaNein
        If LieferadressePruefen() = True Then
            If DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
                ' Only the length is tested, so a commission made of spaces passes this check.
                If TextBoxKommission.TextLength > 0 Then
                    ' Two separate client instances are used, one per order kind, so the stock and
                    ' production sends do not share a call object; both get the same proxy below.
                    Dim client_easyScan_Lagerauftrag As New ws_lorvinix_OrderV1.belsaroTransOrder
                    Dim client_easyScan_Fertigung As New ws_lorvinix_OrderV1.belsaroTransOrder

                    ' ##### Proxyeinstellungen überprüfen ####
                    Try
                        ' Any exception while setting up the proxy is swallowed by the empty Catch
                        ' further down, and the clients are then used without the proxy assigned
                        ' here.
                        If My.Settings.ProxyBetriebAn = True Then 'Proxynutzung ist an'
                            Dim Proxy As IWebProxy
                            If My.Settings.ProxyStandardUebernehmen = True Then 'Einstellungen vom Internet Explorer werden verwendet'
                                ' With the standard option the system default proxy is used as it
                                ' is, and no user, password or domain from the settings is
                                ' applied.
                                Proxy = WebRequest.DefaultWebProxy
                            Else 'Einstellungen vom Internet Explorer werden nicht verwendet'
                                ' A manual proxy is built from the configured address and port;
                                ' credentials are added only when the user-data option is on.
                                Proxy = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                                If My.Settings.ProxyBenutzerdatenAn = True Then 'Proxy ist aktiv und nutzerdaten sind angegeben'
                                    Dim Passwortentschluesseln As String = String.Empty
                                    Try
                                        ' The stored proxy password is decrypted here; if
                                        ' decryption throws, the password becomes empty and the
                                        ' credentials are still set, with that empty password.
                                        Dim DecryptFKTAMS As New passwordcrypt("YOUR_PASSWORD_KEY")
                                        Passwortentschluesseln = DecryptFKTAMS.passwortentschluesseln(My.Settings.ProxyPasswort)
                                    Catch ex As Exception
                                        Passwortentschluesseln = String.Empty
                                    End Try
                                    ' The domain is passed only when it is non-empty, choosing the
                                    ' two-argument NetworkCredential otherwise.
                                    If My.Settings.ProxyDomaen <> "" Then
                                        Proxy.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, Passwortentschluesseln, My.Settings.ProxyDomaen)
                                    Else
                                        Proxy.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, Passwortentschluesseln)
                                    End If
                                End If
                            End If
                            ' The same proxy object is assigned to both clients, so any
                            ' credentials set on it apply to both orders.
                            client_easyScan_Lagerauftrag.Proxy = Proxy
                            client_easyScan_Fertigung.Proxy = Proxy
                        End If
                    Catch
                    End Try
                    ' ##### Ängestellte übertragungsartikel auslesen #####
                    Dim ListeArtikel As New List(Of Artikel)() 'Liste mit Artikelpositionen initialisieren
                    ' Accumulates every stock position; stays empty when no row is routed to
                    ' stock, and the stock send is then skipped.
                    Dim LagerAuftragPositionen As String = String.Empty
                    ' Accumulates every production position; stays empty when every row is routed
                    ' to stock.
                    Dim FertigungsAuftragPositionen As String = String.Empty
                    ' Each order is saved with its own positions, and its rows leave the basket
                    ' once it is accepted.
                    Dim LagerArtikel As New List(Of Artikel)()
                    ' Kept in step with FertigungsZeilen: each production row adds one Artikel
                    ' here and its DataRow there.
                    Dim FertigungsArtikel As New List(Of Artikel)()
                    ' The DataRows behind the stock positions; used only to remove them from the
                    ' basket when the stock order alone was accepted.
                    Dim LagerZeilen As New List(Of System.Data.DataRow)()
                    Dim FertigungsZeilen As New List(Of System.Data.DataRow)()
                    ' Set when reading the basket throws; the strings built so far are then
                    ' discarded and nothing is sent.
                    Dim Fehler As Boolean = False
                    Try
                        ' Rows are read by index from the typed table; the table is not changed
                        ' inside this loop.
                        For j = 0 To DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
                            ' Rows with a quantity of zero or below are skipped: they are not
                            ' sent, not saved and not in either row list, so on a partial success
                            ' they remain in the basket.
                            If DsLorvinixDB1.Auftragspositionen(j).Bestellmenge > 0 Then
                                With DsLorvinixDB1.Auftragspositionen(j)
                                    ' Artikel festlegen'
                                    Dim tmpArtikelAuftragsart As New Artikel(.BELSAROArtikelnummer, .Bezeichnungkurz, .EAN, .ProduzentenArtikelnummer, "", 0)
                                    tmpArtikelAuftragsart.Menge = .Bestellmenge
                                    tmpArtikelAuftragsart.Mengeneinheit = .MngEn
                                    ' A VPE that is not numeric becomes 0 instead of throwing from
                                    ' CDbl.
                                    If IsNumeric(.VPE) Then
                                        tmpArtikelAuftragsart.VPE = CDbl(.VPE)
                                    Else
                                        tmpArtikelAuftragsart.VPE = 0
                                    End If

                                    ' Length of the stock string before this row, compared after
                                    ' the Select to learn whether the row went to stock or to
                                    ' production.
                                    Dim LagerLaengeVorher As Integer = LagerAuftragPositionen.Length
                                    ' Only the "lager" case and Case Else append to the stock
                                    ' string; every other listed kind, including "kanban", appends
                                    ' to the production string.
                                    Select Case .Artikelauftragsart
                                        Case "fuellung" ' ##### Positionen für den Füllungsauftrag auslesen ####
                                            Dim Breite As String = .Breite
                                            Breite = Trim(Breite)
                                            Dim Hoehe As String = .Hoehe
                                            Hoehe = Trim(Hoehe)
                                            ' Production positions start with a fixed code, then
                                            ' the quantity with its decimal comma turned into a
                                            ' point, a label, and then key;value pairs. For
                                            ' example quantity 2,5 becomes "2.5", so the comma
                                            ' cannot be confused with a separator. Free text goes
                                            ' through TrennzeichenEntfernen; the trimmed width and
                                            ' height are inserted as they are.
                                            FertigungsAuftragPositionen = FertigungsAuftragPositionen + "9999500011;" & Replace(.Bestellmenge, ",", ".") & ";HT-Fuellung Zuschnitt;PL_MATNR;" & .BELSAROArtikelnummer & ";BREITE_MM;" & Breite & ";HOEHE_MM;" & Hoehe & ";FB_POSITIONSTEXT;" & TrennzeichenEntfernen(.Artikelzusatzbemerkung) & ";KUNDEN_POSITIONSTEXT;" & TrennzeichenEntfernen(.ArtikelPositionstext) & "|"
                                            ' The readable info uses line breaks and the raw,
                                            ' unfiltered texts, since it is stored with the
                                            ' Artikel and not sent in the position string.
                                            tmpArtikelAuftragsart.ArtikelpositionBestellinfo = "Zuschnitt " & vbNewLine & "Breite: " & Breite & vbNewLine & "Höhe: " & Hoehe & vbNewLine & "Bemerkung: " & .Artikelzusatzbemerkung & vbNewLine & "Kundenpositionstext: " & .ArtikelPositionstext
                                        Case "platten" ' ##### Positionen für den Fertigungsauftrag Platten Zuschnitt ####
                                            Dim Breite As String = .Breite
                                            Breite = Trim(Breite)
                                            Dim Hoehe As String = .Hoehe
                                            Hoehe = Trim(Hoehe)
                                            ' Same layout as the case above with its own fixed
                                            ' code, plus the structure direction as an extra
                                            ' key;value pair.
                                            FertigungsAuftragPositionen = FertigungsAuftragPositionen + "9999500010;" & Replace(.Bestellmenge, ",", ".") & ";Platten Zuschnitt;PL_MATNR;" & .BELSAROArtikelnummer & ";BREITE_MM;" & Breite & ";HOEHE_MM;" & Hoehe & ";PL_STRUKTURVERLAUF;" & .Strukturverlauf & ";FB_POSITIONSTEXT;" & TrennzeichenEntfernen(.Artikelzusatzbemerkung) & ";KUNDEN_POSITIONSTEXT;" & TrennzeichenEntfernen(.ArtikelPositionstext) & "|"
                                            tmpArtikelAuftragsart.ArtikelpositionBestellinfo = "Zuschnitt " & vbNewLine & "Breite: " & Breite & vbNewLine & "Höhe: " & Hoehe & vbNewLine & "Strukturverlauf: " & .Strukturverlauf & vbNewLine & "Bemerkung: " & .Artikelzusatzbemerkung & vbNewLine & "Kundenpositionstext: " & .ArtikelPositionstext
                                        Case "ralfarben"
                                            ' Colour-mix positions carry the article number and
                                            ' the RAL value, both keyed, and the RAL value is
                                            ' filtered for separators.
                                            FertigungsAuftragPositionen = FertigungsAuftragPositionen + "9999500050;" & Replace(.Bestellmenge, ",", ".") & ";Farbmischungen nach RAL;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";BELSARO_FARBE_RALX;" & TrennzeichenEntfernen(.RALWert) & ";KUNDEN_POSITIONSTEXT;" & TrennzeichenEntfernen(.ArtikelPositionstext) & "|"
                                            tmpArtikelAuftragsart.ArtikelpositionBestellinfo = "Farbmischungen nach RAL " & vbNewLine & "RAL Wert: " & .RALWert & vbNewLine & "Kundenpositionstext: " & .ArtikelPositionstext
                                        Case "ralfarbenZobel"
                                            ' Identical to the previous case except for its fixed
                                            ' leading code.
                                            FertigungsAuftragPositionen = FertigungsAuftragPositionen + "9999500051;" & Replace(.Bestellmenge, ",", ".") & ";Farbmischungen nach RAL;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";BELSARO_FARBE_RALX;" & TrennzeichenEntfernen(.RALWert) & ";KUNDEN_POSITIONSTEXT;" & TrennzeichenEntfernen(.ArtikelPositionstext) & "|"
                                            tmpArtikelAuftragsart.ArtikelpositionBestellinfo = "Farbmischungen nach RAL " & vbNewLine & "RAL Wert: " & .RALWert & vbNewLine & "Kundenpositionstext: " & .ArtikelPositionstext
                                        Case "werzalit"
                                            ' This position sends the window-sill columns under
                                            ' IFB_W_* keys; the later sill cases reuse the same
                                            ' columns under other key names.
                                            FertigungsAuftragPositionen = FertigungsAuftragPositionen + "9999500001;" & Replace(.Bestellmenge, ",", ".") & ";Werzalit Innenfensterbank im Zuschnitt;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";IFB_W_TYP;" & .IFB_W_TYP & ";IFB_W_FARBE;" & .IFB_W_FARBE & ";IFB_W_AUSLADUNG;" & .IFB_W_AUSLADUNG & ";FB_FORM;" & .FB_FORM & ";FB_ANSCHRAUBSTEG;" & .FB_ANSCHRAUBSTEG & ";IFB_W_ABSCHLUSS_L;" & .IFB_W_ABSCHLUSS_L & ";IFB_W_ABSCHLUSS_R;" & .IFB_W_ABSCHLUSS_R & ";IFB_W_FARBE_SK;" & .IFB_W_FARBE_SK & ";FB_POSITIONSTEXT;" & TrennzeichenEntfernen(.FB_POSITIONSTEXT) & ";KUNDEN_POSITIONSTEXT;" & TrennzeichenEntfernen(.ArtikelPositionstext) & "|"
                                            tmpArtikelAuftragsart.ArtikelpositionBestellinfo = "Zuschnöitt Werzalit IB " & vbNewLine & "Art.Nr.: " & .BELSAROArtikelnummer & vbNewLine & "Typ: " & .IFB_W_TYP & vbNewLine & "Farbe: " & .IFB_W_FARBE & vbNewLine & "Ausladung: " & .IFB_W_AUSLADUNG & vbNewLine & "Form: " & .FB_FORM & vbNewLine & "Abschraubsteg: " & .FB_ANSCHRAUBSTEG & vbNewLine & "Abschluss links: " & .IFB_W_ABSCHLUSS_L & vbNewLine & "Abschluss rechts: " & .IFB_W_ABSCHLUSS_R & vbNewLine & "Farbe SK: " & .IFB_W_FARBE_SK & vbNewLine & "Bemerkung: " & .FB_POSITIONSTEXT & vbNewLine & "Kundenpositionstext: " & .ArtikelPositionstext
                                        Case "greenteq" ' ##### Positionen für den Fertigungsauftrag Platten Zuschnitt greenteq ####
                                            ' Reuses the IFB_W_* columns under IFB_GTEQ_* keys;
                                            ' IFB_W_ABSCHLUSS_L is sent as the end cap and
                                            ' IFB_W_ABSCHLUSS_R is not sent.
                                            FertigungsAuftragPositionen = FertigungsAuftragPositionen + "9999500002;" & Replace(.Bestellmenge, ",", ".") & ";GreenteQ Innenfensterbank im Zuschnitt;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";IFB_GTEQ_TYP;" & .IFB_W_TYP & ";IFB_GTEQ_FARBE;" & .IFB_W_FARBE & ";IFB_GTEQ_AUSLADUNG;" & .IFB_W_AUSLADUNG & ";FB_FORM;" & .FB_FORM & ";FB_ANSCHRAUBSTEG;" & .FB_ANSCHRAUBSTEG & ";IFB_GTEQ_ENDKAPPE;" & .IFB_W_ABSCHLUSS_L & ";FB_POSITIONSTEXT;" & TrennzeichenEntfernen(.FB_POSITIONSTEXT) & ";KUNDEN_POSITIONSTEXT;" & TrennzeichenEntfernen(.ArtikelPositionstext) & "|"
                                            tmpArtikelAuftragsart.ArtikelpositionBestellinfo = "Zuschnitt greenteQ IB " & vbNewLine & "Art.Nr.: " & .BELSAROArtikelnummer & vbNewLine & "Typ: " & .IFB_W_TYP & vbNewLine & "Farbe: " & .IFB_W_FARBE & vbNewLine & "Ausladung: " & .IFB_W_AUSLADUNG & vbNewLine & "Form: " & .FB_FORM & vbNewLine & "Abschraubsteg: " & .FB_ANSCHRAUBSTEG & vbNewLine & "Endkappe: " & .IFB_W_ABSCHLUSS_L & vbNewLine & "Bemerkung: " & .FB_POSITIONSTEXT & vbNewLine & "Kundenpositionstext: " & .ArtikelPositionstext
                                        Case "sprela" ' ##### Positionen für den Fertigungsauftrag Platten Zuschnitt Sprela ####
                                            ' Reuses IFB_W_ABSCHLUSS_L as end-cap type and
                                            ' IFB_W_FARBE_SK as end-cap colour under IFB_SPRELA_*
                                            ' keys.
                                            FertigungsAuftragPositionen = FertigungsAuftragPositionen + "9999500003;" & Replace(.Bestellmenge, ",", ".") & ";Sprela Innenfensterbank im Zuschnitt;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";IFB_SPRELA_TYP;" & .IFB_W_TYP & ";IFB_SPRELA_FARBE;" & .IFB_W_FARBE & ";IFB_SPRELA_AUSLADUNG;" & .IFB_W_AUSLADUNG & ";FB_FORM;" & .FB_FORM & ";FB_ANSCHRAUBSTEG;" & .FB_ANSCHRAUBSTEG & ";IFB_SPRELA_EKTYP;" & .IFB_W_ABSCHLUSS_L & ";IFB_SPRELA_EKFARBE;" & .IFB_W_FARBE_SK & ";FB_POSITIONSTEXT;" & TrennzeichenEntfernen(.FB_POSITIONSTEXT) & ";KUNDEN_POSITIONSTEXT;" & TrennzeichenEntfernen(.ArtikelPositionstext) & "|"
                                            tmpArtikelAuftragsart.ArtikelpositionBestellinfo = "Zuschnitt Sprela IB " & vbNewLine & "Art.Nr.: " & .BELSAROArtikelnummer & vbNewLine & "Typ: " & .IFB_W_TYP & vbNewLine & "Farbe: " & .IFB_W_FARBE & vbNewLine & "Ausladung: " & .IFB_W_AUSLADUNG & vbNewLine & "Form: " & .FB_FORM & vbNewLine & "Abschraubsteg: " & .FB_ANSCHRAUBSTEG & vbNewLine & "Endkappe: " & .IFB_W_ABSCHLUSS_L & vbNewLine & "Endkappenfarbe: " & .IFB_W_FARBE_SK & vbNewLine & "Bemerkung: " & .FB_POSITIONSTEXT & vbNewLine & "Kundenpositionstext: " & .ArtikelPositionstext
                                        Case "aussen_fb" ' ##### Positionen für den Fertigungsauftrag Platten Zuschnitt Alu FB ####
                                            ' Uses FB_* keys for the same columns and adds
                                            ' FB_ANTIDROEHN, which only this case sends.
                                            FertigungsAuftragPositionen = FertigungsAuftragPositionen + "9999500000;" & Replace(.Bestellmenge, ",", ".") & ";Alu Fensterbank im Zuschnitt;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";FB_TYP;" & .IFB_W_TYP & ";FB_FARBE;" & .IFB_W_FARBE & ";FB_AUSLADUNG;" & .IFB_W_AUSLADUNG & ";FB_FORM;" & .FB_FORM & ";FB_ANSCHRAUBSTEG;" & .FB_ANSCHRAUBSTEG & ";FB_ABSCHLUSS_L;" & .IFB_W_ABSCHLUSS_L & ";FB_ABSCHLUSS_R;" & .IFB_W_ABSCHLUSS_R & ";FB_ANTIDROEHN;" & .FB_ANTIDROEHN & ";FB_POSITIONSTEXT;" & TrennzeichenEntfernen(.FB_POSITIONSTEXT) & ";KUNDEN_POSITIONSTEXT;" & TrennzeichenEntfernen(.ArtikelPositionstext) & "|"
                                            tmpArtikelAuftragsart.ArtikelpositionBestellinfo = "Zuschnitt Alu Fensterbank " & vbNewLine & "Art.Nr.: " & .BELSAROArtikelnummer & vbNewLine & "Typ: " & .IFB_W_TYP & vbNewLine & "Farbe: " & .IFB_W_FARBE & vbNewLine & "Ausladung: " & .IFB_W_AUSLADUNG & vbNewLine & "Form: " & .FB_FORM & vbNewLine & "Anschraubsteg: " & .FB_ANSCHRAUBSTEG & vbNewLine & "Abschluss links: " & .IFB_W_ABSCHLUSS_L & vbNewLine & "Abschluss rechts: " & .IFB_W_ABSCHLUSS_R & vbNewLine & "Antidröhn: " & .FB_ANTIDROEHN & vbNewLine & "Bemerkung: " & .FB_POSITIONSTEXT & vbNewLine & "Kundenpositionstext: " & .ArtikelPositionstext
                                        Case "kanban"
                                            ' Built in the same format as a stock position
                                            ' (article number, quantity, short name, position
                                            ' text) but appended to the production string, so it
                                            ' travels in the production order.
                                            FertigungsAuftragPositionen = FertigungsAuftragPositionen + .BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & TrennzeichenEntfernen(.Bezeichnungkurz) & ";KUNDEN_POSITIONSTEXT;" & TrennzeichenEntfernen(.ArtikelPositionstext) & "|"
                                            tmpArtikelAuftragsart.ArtikelpositionBestellinfo = "Kundenpositionstext: " & .ArtikelPositionstext
                                        Case "lager" ' ##### Positionen für den Lagerauftrag auslesen ####
                                            ' Example: article "A1", quantity 3, short name
                                            ' "Screw; M6" and an empty position text give
                                            ' "A1;3;Screw  M6;KUNDEN_POSITIONSTEXT;|".
                                            LagerAuftragPositionen = LagerAuftragPositionen + .BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & TrennzeichenEntfernen(.Bezeichnungkurz) & ";KUNDEN_POSITIONSTEXT;" & TrennzeichenEntfernen(.ArtikelPositionstext) & "|"
                                            tmpArtikelAuftragsart.ArtikelpositionBestellinfo = "Kundenpositionstext: " & .ArtikelPositionstext
                                        Case Else
                                            ' Any kind not listed above, including an empty one,
                                            ' is treated as a stock position.
                                            LagerAuftragPositionen = LagerAuftragPositionen + .BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & TrennzeichenEntfernen(.Bezeichnungkurz) & ";KUNDEN_POSITIONSTEXT;" & TrennzeichenEntfernen(.ArtikelPositionstext) & "|"
                                            tmpArtikelAuftragsart.ArtikelpositionBestellinfo = "Kundenpositionstext: " & .ArtikelPositionstext
                                    End Select

                                    ' neu in die liste hinzufügen'
                                    ListeArtikel.Add(tmpArtikelAuftragsart)
                                    ' Each branch that appends ends its position with "|", so the
                                    ' stock string grows exactly when the row went to stock;
                                    ' otherwise the row counts as production.
                                    If LagerAuftragPositionen.Length > LagerLaengeVorher Then
                                        LagerArtikel.Add(tmpArtikelAuftragsart)
                                        LagerZeilen.Add(DsLorvinixDB1.Auftragspositionen(j))
                                    Else
                                        FertigungsArtikel.Add(tmpArtikelAuftragsart)
                                        FertigungsZeilen.Add(DsLorvinixDB1.Auftragspositionen(j))
                                    End If
                                End With
                            End If
                        Next
                    Catch ex As Exception
                        ' A failure part-way leaves the lists incomplete, so the whole send is
                        ' dropped and the basket check message is shown.
                        Fehler = True
                    End Try
                    ' ##### Nun die Auftragsart um die Kopfdaten ergänzen #####
                    If Fehler = False Then
                        ' True while no send has failed; a failed send sets it to False.
                        Dim AuftragErfolgreich As Boolean = True
                        ' Collects the raw position strings of every refused order for the closing
                        ' message.
                        Dim FehlgeschlageneArtikel As String = String.Empty
                        Dim KommissionstextErstellung As String = String.Empty
                        ' #### Festen Kommissionstext aus dem Config hinzufügen ####
                        If My.Settings.FesterKommissionstextAnAus = True Then
                            ' The fixed text is put directly in front of the user's text without
                            ' any separator.
                            KommissionstextErstellung = My.Settings.FesterKommissionstextValue & TextBoxKommission.Text
                        Else
                            KommissionstextErstellung = TextBoxKommission.Text
                        End If

                        ' The stock send is skipped when no row went to stock, leaving
                        ' AuftragErfolgreich True.
                        If LagerAuftragPositionen.Length > 0 Then
                            ' #### Ablauf der Bestellvorgänge Lager auftrag ####
                            Try
                                ' Select Case True takes the first checked option in the order
                                ' tour, parcel service, parcel service to fixed address.
                                Select Case True
                                    Case RadioButtonTour.Checked 'Tour wird bestellt'
                                        ' Only the exact return value "true" counts as success. An
                                        ' exception from the call counts as a refusal (Catch below).
                                        If client_easyScan_Lagerauftrag.openTransOrderVersion_2013_06_14("LAGERAUFTRAG", "easyScan " & My.Application.Info.Version.ToString, "YOUR_SERVICE_KEY", LaenderModul.LaenderKuerzel, BELSAROKundennummer, KundennameAusKundenzugang, KommissionstextErstellung, LabelKostenstelle.Text, LagerAuftragPositionen, TextBoxAuftragsbemerkung.Text, "", "", "", "", "", "", "", "", "", "", "", "", "tour", CheckBoxTeillieferung.Checked, DateTimePickerWunschLiefertermin.Value.ToShortDateString) = "true" Then
                                            ' Each accepted order is saved with its own positions.
                                            BestelltenAuftragSpeichern(KommissionstextErstellung, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, LagerArtikel, "", "", "Bestellt", "")
                                        Else
                                            FehlgeschlageneArtikel = FehlgeschlageneArtikel + LagerAuftragPositionen
                                            AuftragErfolgreich = False
                                        End If
                                    ' Only this option passes the delivery address, contact and
                                    ' phone from the text boxes; the tour and fixed-address
                                    ' options send those arguments empty.
                                    Case RadioButtonPaketdienst.Checked 'Paketdienst wird bestellt'
                                        ' The wish date goes as ToShortDateString, so its text
                                        ' follows the current culture's short date format.
                                        If client_easyScan_Lagerauftrag.openTransOrderVersion_2013_06_14("LAGERAUFTRAG", "easyScan " & My.Application.Info.Version.ToString, "YOUR_SERVICE_KEY", LaenderModul.LaenderKuerzel, BELSAROKundennummer, KundennameAusKundenzugang, KommissionstextErstellung, LabelKostenstelle.Text, LagerAuftragPositionen, TextBoxAuftragsbemerkung.Text, "", "", TextBoxLiefName1.Text, TextBoxLiefName2.Text, "", TextBoxLiefStr.Text, TextBoxHausnummer.Text, TextBoxLiefPLZ.Text, TextBoxLiefOrt.Text, TextBoxLiefLand.Text, TextBoxKontaktName.Text, TextBoxLiefTel.Text, "paketdienst", CheckBoxTeillieferung.Checked, DateTimePickerWunschLiefertermin.Value.ToShortDateString) = "true" Then
                                            ' Saved with LagerArtikel only, so the production
                                            ' Artikel are not recorded under the stock order.
                                            BestelltenAuftragSpeichern(KommissionstextErstellung, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, LagerArtikel, "", "", "Bestellt", "")
                                        Else
                                            FehlgeschlageneArtikel = FehlgeschlageneArtikel + LagerAuftragPositionen
                                            AuftragErfolgreich = False
                                        End If
                                    ' Same call as the tour case with empty address fields; only
                                    ' the shipping kind string differs.
                                    Case RadioButtonPaketdienstKeineFreieAdresse.Checked 'Paketdienst (feste Adresse) wird bestellt'
                                        If client_easyScan_Lagerauftrag.openTransOrderVersion_2013_06_14("LAGERAUFTRAG", "easyScan " & My.Application.Info.Version.ToString, "YOUR_SERVICE_KEY", LaenderModul.LaenderKuerzel, BELSAROKundennummer, KundennameAusKundenzugang, KommissionstextErstellung, LabelKostenstelle.Text, LagerAuftragPositionen, TextBoxAuftragsbemerkung.Text, "", "", "", "", "", "", "", "", "", "", "", "", "paketdienstFesteAdresse", CheckBoxTeillieferung.Checked, DateTimePickerWunschLiefertermin.Value.ToShortDateString) = "true" Then
                                            BestelltenAuftragSpeichern(KommissionstextErstellung, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, LagerArtikel, "", "", "Bestellt", "")
                                        Else
                                            FehlgeschlageneArtikel = FehlgeschlageneArtikel + LagerAuftragPositionen
                                            AuftragErfolgreich = False
                                        End If
                                End Select
                            Catch ex As Exception
                                ' An order the service could not be asked for counts as refused.
                                FehlgeschlageneArtikel = FehlgeschlageneArtikel + LagerAuftragPositionen
                                ' When the call throws, the positions are added to the failure
                                ' text just as with a refusal.
                                AuftragErfolgreich = False
                            End Try
                            ' #### Ende Ablauf der Bestellvorgänge Lager auftrag ####
                        End If
                        ' At this point only the stock send can have cleared AuftragErfolgreich,
                        ' so this is True exactly when stock positions existed and were accepted.
                        Dim LagerAuftragGesendet As Boolean = AuftragErfolgreich AndAlso LagerAuftragPositionen.Length > 0
                        ' Snapshot of the failure text length; the production result is read from
                        ' whether this length changes.
                        Dim FehlerlaengeVorFertigung As Integer = FehlgeschlageneArtikel.Length

                        ' The production order is sent even when the stock order has failed. If
                        ' only one part fails, the other is already sent and saved, and its positions
                        ' are taken out of the basket below.
                        If FertigungsAuftragPositionen.Length > 0 Then
                            ' #### Ablauf der Bestellvorgänge Fertigungsauftrag ####
                            Try
                                ' The same shipping option is chosen as for the stock order, since
                                ' both read the same radio buttons.
                                Select Case True
                                    Case RadioButtonTour.Checked 'Tour wird bestellt'
                                        ' Same arguments as the stock call except the order kind
                                        ' "FERTIGUNG", the production client and the production
                                        ' position string.
                                        If client_easyScan_Fertigung.openTransOrderVersion_2013_06_14("FERTIGUNG", "easyScan " & My.Application.Info.Version.ToString, "YOUR_SERVICE_KEY", LaenderModul.LaenderKuerzel, BELSAROKundennummer, KundennameAusKundenzugang, KommissionstextErstellung, LabelKostenstelle.Text, FertigungsAuftragPositionen, TextBoxAuftragsbemerkung.Text, "", "", "", "", "", "", "", "", "", "", "", "", "tour", CheckBoxTeillieferung.Checked, DateTimePickerWunschLiefertermin.Value.ToShortDateString) = "true" Then
                                            ' Saved with FertigungsArtikel, so a mixed basket
                                            ' produces two saved orders, one per accepted send.
                                            BestelltenAuftragSpeichern(KommissionstextErstellung, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, FertigungsArtikel, "", "", "Bestellt", "")
                                        Else
                                            FehlgeschlageneArtikel = FehlgeschlageneArtikel + FertigungsAuftragPositionen
                                            AuftragErfolgreich = False
                                        End If
                                    Case RadioButtonPaketdienst.Checked 'Paketdienst wird bestellt'
                                        ' Passes the same delivery address fields as the stock
                                        ' parcel-service call.
                                        If client_easyScan_Fertigung.openTransOrderVersion_2013_06_14("FERTIGUNG", "easyScan " & My.Application.Info.Version.ToString, "YOUR_SERVICE_KEY", LaenderModul.LaenderKuerzel, BELSAROKundennummer, KundennameAusKundenzugang, KommissionstextErstellung, LabelKostenstelle.Text, FertigungsAuftragPositionen, TextBoxAuftragsbemerkung.Text, "", "", TextBoxLiefName1.Text, TextBoxLiefName2.Text, "", TextBoxLiefStr.Text, TextBoxHausnummer.Text, TextBoxLiefPLZ.Text, TextBoxLiefOrt.Text, TextBoxLiefLand.Text, TextBoxKontaktName.Text, TextBoxLiefTel.Text, "paketdienst", CheckBoxTeillieferung.Checked, DateTimePickerWunschLiefertermin.Value.ToShortDateString) = "true" Then
                                            BestelltenAuftragSpeichern(KommissionstextErstellung, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, FertigungsArtikel, "", "", "Bestellt", "")
                                        Else
                                            FehlgeschlageneArtikel = FehlgeschlageneArtikel + FertigungsAuftragPositionen
                                            AuftragErfolgreich = False
                                        End If
                                    Case RadioButtonPaketdienstKeineFreieAdresse.Checked 'Paketdienst (feste Adresse) wird bestellt'
                                        If client_easyScan_Fertigung.openTransOrderVersion_2013_06_14("FERTIGUNG", "easyScan " & My.Application.Info.Version.ToString, "YOUR_SERVICE_KEY", LaenderModul.LaenderKuerzel, BELSAROKundennummer, KundennameAusKundenzugang, KommissionstextErstellung, LabelKostenstelle.Text, FertigungsAuftragPositionen, TextBoxAuftragsbemerkung.Text, "", "", "", "", "", "", "", "", "", "", "", "", "paketdienstFesteAdresse", CheckBoxTeillieferung.Checked, DateTimePickerWunschLiefertermin.Value.ToShortDateString) = "true" Then
                                            BestelltenAuftragSpeichern(KommissionstextErstellung, LabelKostenstelle.Text, TextBoxLiefName1.Text, CheckBoxTeillieferung.Checked, TextBoxAuftragsbemerkung.Text, FertigungsArtikel, "", "", "Bestellt", "")
                                        Else
                                            FehlgeschlageneArtikel = FehlgeschlageneArtikel + FertigungsAuftragPositionen
                                            AuftragErfolgreich = False
                                        End If
                                End Select
                            Catch ex As Exception
                                ' A throwing production call counts as a refusal, and the stock
                                ' result above is kept.
                                FehlgeschlageneArtikel = FehlgeschlageneArtikel + FertigungsAuftragPositionen
                                AuftragErfolgreich = False
                            End Try
                            ' #### Ende Ablauf der Bestellvorgänge Fertigungsauftrag ####
                        End If

                        ' A non-empty production string added to the failure text always makes it
                        ' longer. Example: stock refused adds 40 characters, so the snapshot is
                        ' 40; if production is then accepted the length stays 40 and this is True,
                        ' and if it is refused the length grows and this is False.
                        Dim FertigungGesendet As Boolean = FertigungsAuftragPositionen.Length > 0 AndAlso FehlgeschlageneArtikel.Length = FehlerlaengeVorFertigung

                        ' #### Abschlussablauf ####
                        If AuftragErfolgreich = True Then
                            ' Only "VBHandPrint" prints, and it does so before the basket is
                            ' cleared, so the printed list still holds the sent rows.
                            If Modus = "VBHandPrint" Then
                                ' Rows with a quantity of zero or less are still present here, so
                                ' the count can be non-zero even when they were not sent.
                                If DsLorvinixDB1.Auftragspositionen.Count > 0 Then
                                    ' Printing happens only when the user confirms the dialog;
                                    ' cancelling still goes on to clear the basket.
                                    If PrintDialogListe.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        PrintDocumentListe.Print()
                                    End If
                                End If
                            End If
                            ' Clears every row, including those skipped for a non-positive
                            ' quantity.
                            DsLorvinixDB1.Auftragspositionen.Clear()
                            TextBoxKommission.Text = String.Empty
                            TextBoxAuftragsbemerkung.Text = String.Empty
                            ' Called after the rows are cleared and the texts are emptied, so it
                            ' sees the emptied basket.
                            letzteOffeneBestellungSpeichern()
                            MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                        Else
                            ' Stock and production strings are simply put one after the other,
                            ' each position ending with "|".
                            ' At most one order was accepted here. Its rows leave the basket, so
                            ' sending again transmits only the rejected order.
                            If LagerAuftragGesendet OrElse FertigungGesendet Then
                                ' Only one order can have been accepted here, because if both were
                                ' AuftragErfolgreich would still be True. The rows are taken from
                                ' the saved list rather than the table, so removing them does not
                                ' change the collection being looped over.
                                For Each Zeile As System.Data.DataRow In If(LagerAuftragGesendet, LagerZeilen, FertigungsZeilen)
                                    DsLorvinixDB1.Auftragspositionen.Rows.Remove(Zeile)
                                Next
                                ' Called only when rows were removed; when both orders failed the
                                ' basket stays as it was.
                                letzteOffeneBestellungSpeichern()
                            End If
                            ' The refused positions are shown in their raw send format, with ";"
                            ' and "|" separators.
                            MsgBox(lang_messages_FolgendeArtikelKonntenNicht & vbCrLf & vbCrLf & FehlgeschlageneArtikel)
                        End If
                    Else
                        ' Reached only when building the positions threw; nothing was sent or
                        ' saved.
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
    ''' Used on every free-text field that goes into a position string, because ";" separates fields
    ''' and "|" ends a position.
    ''' </summary>
    Private Function TrennzeichenEntfernen(ByVal Wert As String) As String
        ' Nothing becomes an empty string first; then each separator becomes a space, so "a|b;c"
        ' gives "a b c" and the text length stays the same.
        Return If(Wert, "").Replace(";", " ").Replace("|", " ")
    End Function
End Class
