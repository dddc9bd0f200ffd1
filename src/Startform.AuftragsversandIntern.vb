' Sends the basket rows in the form's dataset to an ordering web service as up to two separate
' orders: a "LAGERAUFTRAG" built from the standard records and a "FERTIGUNG" built from the
' made-to-measure and kanban records. The method first checks the delivery address, the basket and
' the commission text. It then sets up an optional proxy and asks for an archive number, and turns
' every row with a positive quantity into a semicolon-separated record. Each accepted order is
' saved through BestelltenAuftragSpeichern. The form's text boxes, radio buttons and dataset are
' the shared state, and letzteOffeneBestellungSpeichern persists whatever stays in the basket.
Imports System.Net

Partial Public Class Startform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the Modus value "VBHandPrint" changes behaviour: on full success it offers to print the
    ''' list. Every other value sends without printing. Each failed precondition shows its own
    ''' message in the matching Else branch at the end of the method.
    ''' </summary>
    Private Sub AuftragStartenEasyScanIntern(ByVal Modus As String)
        If LieferadressePruefen() Then
            If Me.DsLorvinixDB1.Auftragspositionen.Rows.Count > 0 Then
                If Me.TextBoxKommission.TextLength > 0 Then

                    ' The two service clients are used for different orders: easyScanTour carries
                    ' the standard order and easyScanPaket the production order, whatever the
                    ' delivery mode. Both get the same proxy object.
                    Dim easyScanTour As New ws_lorvinix_OrderV1.belsaroTransOrder
                    Dim easyScanPaket As New ws_lorvinix_OrderV1.belsaroTransOrder

                    ' The empty Catch means that any failure while building the proxy, such as an
                    ' unusable address or port, is ignored. Both clients then keep their default
                    ' proxy setting and the send still goes ahead.
                    Try
                        If My.Settings.ProxyBetriebAn Then
                            Dim proxyobjekt As IWebProxy
                            If My.Settings.ProxyStandardUebernehmen Then
                                ' With the system default proxy, no credentials are set here. Only
                                ' a proxy built from the configured address and port gets user
                                ' data.
                                proxyobjekt = WebRequest.DefaultWebProxy
                            Else
                                proxyobjekt = New WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                                If My.Settings.ProxyBenutzerdatenAn Then
                                    Dim ProxyPasswort As String = String.Empty
                                    Try
                                        ' If decryption fails, an empty password is used rather
                                        ' than the stored setting text.
                                        Dim DieChiffre As New passwordcrypt("<CRYPT_KEY>")
                                        ProxyPasswort = DieChiffre.passwortentschluesseln(My.Settings.ProxyPasswort)
                                    Catch ex As Exception
                                        ProxyPasswort = String.Empty
                                        'unverschlüsseltes Passwort soll nicht möglich sein
                                    End Try
                                    ' A domain is passed to the credential only when the domain
                                    ' setting is non-empty; otherwise the two-argument user and
                                    ' password form is used.
                                    If My.Settings.ProxyDomaen <> "" Then
                                        proxyobjekt.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, ProxyPasswort, My.Settings.ProxyDomaen)
                                    Else
                                        proxyobjekt.Credentials = New NetworkCredential(My.Settings.ProxyBenutzer, ProxyPasswort)
                                    End If
                                End If
                            End If
                            easyScanTour.Proxy = proxyobjekt
                            easyScanPaket.Proxy = proxyobjekt
                        End If
                    Catch
                    End Try

                    Dim archivNummer As String = String.Empty

                    Dim archivierungsnummierungForm As New Archivierungsnummer()
                    ' The archive number dialog is modal. Only when it reports weiter does sending
                    ' continue, and the number it returns goes as the last argument of both
                    ' service calls.
                    archivierungsnummierungForm.ShowDialog()
                    If archivierungsnummierungForm.weiter Then
                        archivNummer = archivierungsnummierungForm.archivierungsnummer

                        ' eigeneBestellungGesamt receives one Artikel for each position with a
                        ' positive quantity, in basket order. The Standard and Ifb lists then hold
                        ' those same objects, split by target order.
                        Dim eigeneBestellungGesamt As New Collections.Generic.List(Of Artikel)
                        ' Each order is saved with its own positions, and its rows leave the
                        ' basket once it is accepted.
                        Dim eigeneBestellungStandard As New Collections.Generic.List(Of Artikel)
                        Dim eigeneBestellungIfb As New Collections.Generic.List(Of Artikel)
                        ' The row lists remember which dataset rows went into which order, so that
                        ' after a partial success only the rows of the accepted order are removed.
                        Dim zeilenStandard As New Collections.Generic.List(Of Data.DataRow)
                        Dim zeilenIfb As New Collections.Generic.List(Of Data.DataRow)
                        Dim artikelDatensatzStandard As String = String.Empty
                        Dim artikelDatensatzIfb As String = String.Empty
                        ' Any exception while reading a row or building the strings sets this
                        ' flag. No service call is then made and the basket stays unchanged.
                        Dim abbrechenWegenFehlerhaftenEingaben As Boolean = False
                        Try
                            For i = 0 To Me.DsLorvinixDB1.Auftragspositionen.Rows.Count - 1
                                ' Rows with a quantity of zero or less are neither sent nor
                                ' recorded. They are cleared with the rest only when the whole
                                ' send succeeds.
                                If Me.DsLorvinixDB1.Auftragspositionen.Item(i).Bestellmenge > 0 Then
                                    With Me.DsLorvinixDB1.Auftragspositionen.Item(i)
                                        ' The length of the standard string before the Select is
                                        ' how the method later tells which group the row landed
                                        ' in. For example, with a length of 40 before, a "lager"
                                        ' row makes it longer and counts as standard, while a
                                        ' "platten" row leaves it at 40 and counts as production.
                                        Dim laengeStandardVorher As Integer = artikelDatensatzStandard.Length
                                        ' Every record is a chain of fields separated by ";" and
                                        ' ends with "|". The made-to-measure types start with a
                                        ' fixed code, then the quantity, a description, and
                                        ' key;value pairs.
                                        Select Case .Artikelauftragsart
                                            Case "fuellung"
                                                Dim fuellstoffBreite As String = String.Empty
                                                ' Each element that indexing Breite yields is
                                                ' written out followed by a space, and Trim then
                                                ' drops the last space. Three elements a, b and c
                                                ' therefore become "a b c". The height below is
                                                ' built the same way.
                                                For y = 0 To .Breite.Length - 1
                                                    fuellstoffBreite = fuellstoffBreite + .Breite(y).ToString + " "
                                                Next
                                                fuellstoffBreite = Trim(fuellstoffBreite)
                                                Dim fuellstoffHoehe As String = String.Empty
                                                For y = 0 To .Hoehe.Length - 1
                                                    fuellstoffHoehe = fuellstoffHoehe + .Hoehe(y).ToString + " "
                                                Next
                                                fuellstoffHoehe = Trim(fuellstoffHoehe)

                                                ' Replace turns a decimal comma from the quantity's
                                                ' text form into a point, so a quantity shown as 2,5
                                                ' is sent as "2.5".
                                                artikelDatensatzIfb = artikelDatensatzIfb & "9999500011;" & Replace(.Bestellmenge, ",", ".") & ";HT-Fuellung Zuschnitt;PL_MATNR;" & .BELSAROArtikelnummer & ";BREITE_MM;" & fuellstoffBreite & ";HOEHE_MM;" & fuellstoffHoehe & ";FB_POSITIONSTEXT;" & .Artikelzusatzbemerkung & "|"
                                            Case "platten"
                                                Dim plattenBreite As String = String.Empty
                                                For y = 0 To .Breite.Length - 1
                                                    plattenBreite = plattenBreite + .Breite(y).ToString + " "
                                                Next
                                                plattenBreite = Trim(plattenBreite)
                                                Dim plattenHoehe As String = String.Empty
                                                For y = 0 To .Hoehe.Length - 1
                                                    plattenHoehe = plattenHoehe + .Hoehe(y).ToString + " "
                                                Next
                                                plattenHoehe = Trim(plattenHoehe)

                                                ' The board record matches the filling record except
                                                ' for its leading code and description, plus an
                                                ' extra pair carrying Strukturverlauf.
                                                artikelDatensatzIfb = artikelDatensatzIfb & "9999500010;" & Replace(.Bestellmenge, ",", ".") & ";Platten Zuschnitt;PL_MATNR;" & .BELSAROArtikelnummer & ";BREITE_MM;" & plattenBreite & ";HOEHE_MM;" & plattenHoehe & ";PL_STRUKTURVERLAUF;" & .Strukturverlauf & ";FB_POSITIONSTEXT;" & .Artikelzusatzbemerkung & "|"
                                            Case "ralfarben"
                                                ' The two RAL colour types produce identical records
                                                ' apart from the leading code.
                                                artikelDatensatzIfb = artikelDatensatzIfb & "9999500050;" & Replace(.Bestellmenge, ",", ".") & ";Farbmischungen nach RAL;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";BELSARO_FARBE_RALX;" & .RALWert & "|"
                                            Case "ralfarbenZobel"
                                                artikelDatensatzIfb = artikelDatensatzIfb & "9999500051;" & Replace(.Bestellmenge, ",", ".") & ";Farbmischungen nach RAL;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";BELSARO_FARBE_RALX;" & .RALWert & "|"
                                            Case "werzalit"
                                                artikelDatensatzIfb = artikelDatensatzIfb & "9999500001;" & Replace(.Bestellmenge, ",", ".") & ";Werzalit Innenfensterbank im Zuschnitt;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";IFB_W_TYP;" & .IFB_W_TYP & ";IFB_W_FARBE;" & .IFB_W_FARBE & ";IFB_W_AUSLADUNG;" & .IFB_W_AUSLADUNG & ";FB_FORM;" & .FB_FORM & ";FB_ANSCHRAUBSTEG;" & .FB_ANSCHRAUBSTEG & ";IFB_W_ABSCHLUSS_L;" & .IFB_W_ABSCHLUSS_L & ";IFB_W_ABSCHLUSS_R;" & .IFB_W_ABSCHLUSS_R & ";IFB_W_FARBE_SK;" & .IFB_W_FARBE_SK & ";FB_POSITIONSTEXT;" & .FB_POSITIONSTEXT & "|"
                                            Case "greenteq"
                                                ' This type reuses the IFB_W_* columns under its own
                                                ' keys. Only the left end value is sent, under the
                                                ' end-cap key, and no right end is sent.
                                                artikelDatensatzIfb = artikelDatensatzIfb & "9999500002;" & Replace(.Bestellmenge, ",", ".") & ";GreenteQ Innenfensterbank im Zuschnitt;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";IFB_GTEQ_TYP;" & .IFB_W_TYP & ";IFB_GTEQ_FARBE;" & .IFB_W_FARBE & ";IFB_GTEQ_AUSLADUNG;" & .IFB_W_AUSLADUNG & ";FB_FORM;" & .FB_FORM & ";FB_ANSCHRAUBSTEG;" & .FB_ANSCHRAUBSTEG & ";IFB_GTEQ_ENDKAPPE;" & .IFB_W_ABSCHLUSS_L & ";FB_POSITIONSTEXT;" & .FB_POSITIONSTEXT & "|"
                                            Case "sprela"
                                                ' Here IFB_W_ABSCHLUSS_L is sent as the end-cap type
                                                ' and IFB_W_FARBE_SK as the end-cap colour.
                                                artikelDatensatzIfb = artikelDatensatzIfb & "9999500003;" & Replace(.Bestellmenge, ",", ".") & ";Sprela Innenfensterbank im Zuschnitt;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";IFB_SPRELA_TYP;" & .IFB_W_TYP & ";IFB_SPRELA_FARBE;" & .IFB_W_FARBE & ";IFB_SPRELA_AUSLADUNG;" & .IFB_W_AUSLADUNG & ";FB_FORM;" & .FB_FORM & ";FB_ANSCHRAUBSTEG;" & .FB_ANSCHRAUBSTEG & ";IFB_SPRELA_EKTYP;" & .IFB_W_ABSCHLUSS_L & ";IFB_SPRELA_EKFARBE;" & .IFB_W_FARBE_SK & ";FB_POSITIONSTEXT;" & .FB_POSITIONSTEXT & "|"
                                            Case "aussen_fb"
                                                ' Only the outside sill record carries
                                                ' FB_ANTIDROEHN, alongside both left and right ends.
                                                artikelDatensatzIfb = artikelDatensatzIfb & "9999500000;" & Replace(.Bestellmenge, ",", ".") & ";Alu Fensterbank im Zuschnitt;BELSARO_MATNR;" & .BELSAROArtikelnummer & ";FB_TYP;" & .IFB_W_TYP & ";FB_FARBE;" & .IFB_W_FARBE & ";FB_AUSLADUNG;" & .IFB_W_AUSLADUNG & ";FB_FORM;" & .FB_FORM & ";FB_ANSCHRAUBSTEG;" & .FB_ANSCHRAUBSTEG & ";FB_ABSCHLUSS_L;" & .IFB_W_ABSCHLUSS_L & ";FB_ABSCHLUSS_R;" & .IFB_W_ABSCHLUSS_R & ";FB_ANTIDROEHN;" & .FB_ANTIDROEHN & ";FB_POSITIONSTEXT;" & .FB_POSITIONSTEXT & "|"
                                            Case "kanban"
                                                ' Kanban rows use the plain
                                                ' article;quantity;short-text layout of stock items,
                                                ' but they are appended to the production string and
                                                ' so go out with the "FERTIGUNG" order.
                                                artikelDatensatzIfb = artikelDatensatzIfb & .BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & .Bezeichnungkurz & "|"
                                            Case "lager"
                                                ' "lager" rows and every other value, including an
                                                ' empty or unknown type, produce the same standard
                                                ' record.
                                                artikelDatensatzStandard = artikelDatensatzStandard & .BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & .Bezeichnungkurz & "|"
                                            Case Else
                                                artikelDatensatzStandard = artikelDatensatzStandard & .BELSAROArtikelnummer & ";" & Replace(.Bestellmenge, ",", ".") & ";" & .Bezeichnungkurz & "|"
                                        End Select
                                        ' The Artikel is built with an empty string and 0 in its
                                        ' fifth and sixth arguments. Last returns the object just
                                        ' added, so both group lists share it with the full list.
                                        eigeneBestellungGesamt.Add(New Artikel(.BELSAROArtikelnummer, .Bezeichnungkurz, .EAN, .ProduzentenArtikelnummer, "", 0, .Bestellmenge))
                                        If artikelDatensatzStandard.Length > laengeStandardVorher Then
                                            eigeneBestellungStandard.Add(eigeneBestellungGesamt.Last)
                                            zeilenStandard.Add(Me.DsLorvinixDB1.Auftragspositionen.Item(i))
                                        Else
                                            eigeneBestellungIfb.Add(eigeneBestellungGesamt.Last)
                                            zeilenIfb.Add(Me.DsLorvinixDB1.Auftragspositionen.Item(i))
                                        End If
                                    End With
                                End If
                            Next
                        Catch
                            ' A failure in any row abandons every row. Partial strings built so
                            ' far are discarded, because nothing is sent.
                            abbrechenWegenFehlerhaftenEingaben = True
                        End Try

                        If Not abbrechenWegenFehlerhaftenEingaben Then

                            Dim neueBestellungOk As Boolean = True
                            Dim fehlerhafteArtikel As String = String.Empty
                            Dim kommissionFinal As String = String.Empty
                            ' With the fixed-text setting on, the fixed text is placed directly in
                            ' front of the typed commission, with no separator: a fixed text "X-"
                            ' and an input "123" give "X-123".
                            If My.Settings.FesterKommissionstextAnAus Then
                                kommissionFinal = My.Settings.FesterKommissionstextValue + Me.TextBoxKommission.Text
                            Else
                                kommissionFinal = Me.TextBoxKommission.Text
                            End If

                            ' The standard order is sent only when at least one row went into the
                            ' standard string. Select Case True runs the first branch whose radio
                            ' button is checked.
                            If artikelDatensatzStandard.Length > 0 Then
                                Try
                                    Select Case True
                                        Case RadioButtonTour.Checked
                                            ' Tour delivery sends all address arguments empty with
                                            ' the mode "tour". The wish date goes as
                                            ' ToShortDateString text in the current culture. Only
                                            ' the exact return value "true" counts as acceptance;
                                            ' any other reply counts as refusal.
                                            If easyScanTour.openTransOrderVersionForEasyScanIntern_2014_12_19("LAGERAUFTRAG", "easyScan " & My.Application.Info.Version.ToString, "<VERSIONSCODE>", LaenderModul.LaenderKuerzel, common.BELSAROKundennummer, common.KundennameAusKundenzugang, kommissionFinal, LabelKostenstelle.Text, artikelDatensatzStandard, Me.TextBoxAuftragsbemerkung.Text, "", "", "", "", "", "", "", "", "", "", "", "", "tour", Me.CheckBoxTeillieferung.Checked, Me.DateTimePickerWunschLiefertermin.Value.ToShortDateString, archivNummer) = "true" Then
                                                ' The saved order holds the positions of this call's
                                                ' string only.
                                                BestelltenAuftragSpeichern(kommissionFinal, LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, eigeneBestellungStandard, "", "", "Bestellt", "")
                                            Else
                                                ' On refusal the whole standard record string is
                                                ' appended to the error text that is shown in the
                                                ' final message.
                                                fehlerhafteArtikel = fehlerhafteArtikel & artikelDatensatzStandard
                                                neueBestellungOk = False
                                            End If
                                        Case RadioButtonPaketdienst.Checked
                                            ' Parcel delivery with a free address is the only mode
                                            ' that passes the delivery address, contact and phone
                                            ' text boxes. The slot between the second name and the
                                            ' street stays empty.
                                            If easyScanTour.openTransOrderVersionForEasyScanIntern_2014_12_19("LAGERAUFTRAG", "easyScan " & My.Application.Info.Version.ToString, "<VERSIONSCODE>", LaenderModul.LaenderKuerzel, common.BELSAROKundennummer, common.KundennameAusKundenzugang, kommissionFinal, LabelKostenstelle.Text, artikelDatensatzStandard, Me.TextBoxAuftragsbemerkung.Text, "", "", Me.TextBoxLiefName1.Text, Me.TextBoxLiefName2.Text, "", Me.TextBoxLiefStr.Text, Me.TextBoxHausnummer.Text, Me.TextBoxLiefPLZ.Text, TextBoxLiefOrt.Text, Me.TextBoxLiefLand.Text, Me.TextBoxKontaktName.Text, Me.TextBoxLiefTel.Text, "paketdienst", Me.CheckBoxTeillieferung.Checked, Me.DateTimePickerWunschLiefertermin.Value.ToShortDateString, archivNummer) = "true" Then
                                                BestelltenAuftragSpeichern(kommissionFinal, LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, eigeneBestellungStandard, "", "", "Bestellt", "")
                                            Else
                                                fehlerhafteArtikel = fehlerhafteArtikel & artikelDatensatzStandard
                                                neueBestellungOk = False
                                            End If
                                        Case RadioButtonPaketdienstKeineFreieAdresse.Checked
                                            ' Parcel delivery to the fixed address sends the
                                            ' address arguments empty, like tour, but with the
                                            ' mode "paketdienstFesteAdresse".
                                            If easyScanTour.openTransOrderVersionForEasyScanIntern_2014_12_19("LAGERAUFTRAG", "easyScan " & My.Application.Info.Version.ToString, "<VERSIONSCODE>", LaenderModul.LaenderKuerzel, common.BELSAROKundennummer, common.KundennameAusKundenzugang, kommissionFinal, LabelKostenstelle.Text, artikelDatensatzStandard, Me.TextBoxAuftragsbemerkung.Text, "", "", "", "", "", "", "", "", "", "", "", "", "paketdienstFesteAdresse", Me.CheckBoxTeillieferung.Checked, Me.DateTimePickerWunschLiefertermin.Value.ToShortDateString, archivNummer) = "true" Then
                                                BestelltenAuftragSpeichern(kommissionFinal, LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, eigeneBestellungStandard, "", "", "Bestellt", "")
                                            Else
                                                fehlerhafteArtikel = fehlerhafteArtikel & artikelDatensatzStandard
                                                neueBestellungOk = False
                                            End If
                                    End Select
                                Catch ex As Exception
                                    ' An order the service could not be asked for counts as refused.
                                    fehlerhafteArtikel = fehlerhafteArtikel & artikelDatensatzStandard
                                    neueBestellungOk = False
                                End Try
                            End If

                            ' This is computed before the production send, because at this point
                            ' neueBestellungOk reflects only the standard call.
                            Dim standardGesendet As Boolean = neueBestellungOk AndAlso artikelDatensatzStandard.Length > 0
                            ' The production result cannot be read from neueBestellungOk, which
                            ' may already be False from the standard call. Instead, the error text
                            ' length is saved here and compared afterwards.
                            Dim fehlerlaengeVorIfb As Integer = fehlerhafteArtikel.Length

                            If artikelDatensatzIfb.Length > 0 Then
                                Try
                                    Select Case True
                                        Case Me.RadioButtonTour.Checked
                                            ' The production order uses the same arguments and
                                            ' delivery-mode branches as the standard order, but
                                            ' with "FERTIGUNG", the production string and the
                                            ' easyScanPaket client.
                                            If easyScanPaket.openTransOrderVersionForEasyScanIntern_2014_12_19("FERTIGUNG", "easyScan " & My.Application.Info.Version.ToString, "<VERSIONSCODE>", LaenderModul.LaenderKuerzel, common.BELSAROKundennummer, common.KundennameAusKundenzugang, kommissionFinal, LabelKostenstelle.Text, artikelDatensatzIfb, Me.TextBoxAuftragsbemerkung.Text, "", "", "", "", "", "", "", "", "", "", "", "", "tour", Me.CheckBoxTeillieferung.Checked, Me.DateTimePickerWunschLiefertermin.Value.ToShortDateString, archivNummer) = "true" Then
                                                BestelltenAuftragSpeichern(kommissionFinal, LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, eigeneBestellungIfb, "", "", "Bestellt", "")
                                            Else
                                                ' A refused production order appends its records
                                                ' after any refused standard records, so the message
                                                ' lists both.
                                                fehlerhafteArtikel = fehlerhafteArtikel & artikelDatensatzIfb
                                                neueBestellungOk = False
                                            End If
                                        Case Me.RadioButtonPaketdienst.Checked
                                            If easyScanPaket.openTransOrderVersionForEasyScanIntern_2014_12_19("FERTIGUNG", "easyScan " & My.Application.Info.Version.ToString, "<VERSIONSCODE>", LaenderModul.LaenderKuerzel, common.BELSAROKundennummer, common.KundennameAusKundenzugang, kommissionFinal, LabelKostenstelle.Text, artikelDatensatzIfb, Me.TextBoxAuftragsbemerkung.Text, "", "", Me.TextBoxLiefName1.Text, Me.TextBoxLiefName2.Text, "", Me.TextBoxLiefStr.Text, Me.TextBoxHausnummer.Text, Me.TextBoxLiefPLZ.Text, TextBoxLiefOrt.Text, Me.TextBoxLiefLand.Text, Me.TextBoxKontaktName.Text, Me.TextBoxLiefTel.Text, "paketdienst", Me.CheckBoxTeillieferung.Checked, Me.DateTimePickerWunschLiefertermin.Value.ToShortDateString, archivNummer) = "true" Then
                                                BestelltenAuftragSpeichern(kommissionFinal, LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, eigeneBestellungIfb, "", "", "Bestellt", "")
                                            Else
                                                fehlerhafteArtikel = fehlerhafteArtikel & artikelDatensatzIfb
                                                neueBestellungOk = False
                                            End If
                                        Case Me.RadioButtonPaketdienstKeineFreieAdresse.Checked
                                            If easyScanPaket.openTransOrderVersionForEasyScanIntern_2014_12_19("FERTIGUNG", "easyScan " & My.Application.Info.Version.ToString, "<VERSIONSCODE>", LaenderModul.LaenderKuerzel, common.BELSAROKundennummer, common.KundennameAusKundenzugang, kommissionFinal, LabelKostenstelle.Text, artikelDatensatzIfb, Me.TextBoxAuftragsbemerkung.Text, "", "", "", "", "", "", "", "", "", "", "", "", "paketdienstFesteAdresse", Me.CheckBoxTeillieferung.Checked, Me.DateTimePickerWunschLiefertermin.Value.ToShortDateString, archivNummer) = "true" Then
                                                BestelltenAuftragSpeichern(kommissionFinal, LabelKostenstelle.Text, Me.TextBoxLiefName1.Text, Me.CheckBoxTeillieferung.Checked, Me.TextBoxAuftragsbemerkung.Text, eigeneBestellungIfb, "", "", "Bestellt", "")
                                            Else
                                                fehlerhafteArtikel = fehlerhafteArtikel & artikelDatensatzIfb
                                                neueBestellungOk = False
                                            End If
                                    End Select
                                Catch ex As Exception
                                    ' An exception from the production call is handled like a
                                    ' refusal, which also keeps the length comparison below
                                    ' correct.
                                    fehlerhafteArtikel = fehlerhafteArtikel & artikelDatensatzIfb
                                    neueBestellungOk = False
                                End Try
                            End If

                            ' Example: standard refused, so the error text has length 60;
                            ' production accepted, so the length stays 60 and ifbGesendet is True.
                            ' With an empty production string it is False even though nothing
                            ' failed.
                            Dim ifbGesendet As Boolean = artikelDatensatzIfb.Length > 0 AndAlso fehlerhafteArtikel.Length = fehlerlaengeVorIfb

                            ' The two orders are sent independently. If either returns something
                            ' other than "true", the rows of the other, accepted order leave the
                            ' basket, so sending again transmits only the refused order.
                            If neueBestellungOk Then

                                ' Printing happens before the basket is cleared, and only when
                                ' rows exist and the print dialog is confirmed.
                                If Modus = "VBHandPrint" Then

                                    If Me.DsLorvinixDB1.Auftragspositionen.Count > 0 Then
                                        If Me.PrintDialogListe.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                            Me.PrintDocumentListe.Print()
                                        End If
                                    End If
                                End If
                                Me.DsLorvinixDB1.Auftragspositionen.Clear()
                                Me.TextBoxKommission.Text = String.Empty
                                Me.TextBoxAuftragsbemerkung.Text = String.Empty
                                ' The open basket is saved after clearing, so the saved state is
                                ' empty.
                                letzteOffeneBestellungSpeichern()
                                MsgBox(lang_messages_AuftragErfolgreichUebermittelt)
                            Else
                                ' Here neueBestellungOk is False, so at most one order was
                                ' accepted. If the standard order succeeded, the production order
                                ' must have failed, and the reverse holds too. So exactly one row
                                ' list is removed.
                                If standardGesendet OrElse ifbGesendet Then
                                    For Each zeile As Data.DataRow In If(standardGesendet, zeilenStandard, zeilenIfb)
                                        Me.DsLorvinixDB1.Auftragspositionen.Rows.Remove(zeile)
                                    Next
                                    ' The reduced basket is saved so that the remaining refused
                                    ' rows are what stays open.
                                    letzteOffeneBestellungSpeichern()
                                End If
                                ' The message shows the raw record strings of every refused order,
                                ' in the same ";" and "|" layout that was sent.
                                MsgBox(lang_messages_FolgendeArtikelKonntenNicht & vbNewLine & vbNewLine & fehlerhafteArtikel)
                            End If
                        Else
                            ' Reached when reading a row or building a record string threw an
                            ' exception; nothing was sent.
                            MsgBox(lang_messages_SammelkorbPruefen)
                        End If
                    Else
                        ' Reached when the archive number dialog was closed without weiter; no
                        ' proxy call or row processing follows.
                        MsgBox("Abbruch: Archivierungsnummer erforderlich!")
                    End If
                Else
                    ' Reached when the commission text box is empty.
                    MsgBox(lang_messages_KommissionEingeben)
                End If
            Else
                ' Reached when the basket table has no rows at all.
                MsgBox(lang_messages_KeineArtikelVorhanden)
            End If
        Else
            ' Reached when LieferadressePruefen returns False; nothing else is checked in that
            ' case.
            MsgBox(lang_messages_LieferadressePruefen)
        End If
    End Sub

End Class
