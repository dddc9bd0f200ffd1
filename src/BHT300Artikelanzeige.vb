' Turns a block of scanner lines (CRLF-separated, semicolon fields) into a list of articles and
' passes them on. The constructor parses each line into al, matching its code first against a
' catalogue dataset read from XML and then against an online lookup chosen by country; outside the
' normal mode it keeps the raw codes. In Version1Modus the constructor then builds fixed-width
' V106 records from al and sends them at once through a web service. Otherwise the Load handler
' fills the list view, whose item Tags carry the articles. The add button or the automatic BDS
' export copies these Tags into artLi, which callers read through Artikelliste after the form
' closes, while the save button stores al as a named order proposal.
Imports BelriLin.common

Public Class BHT300Artikelanzeige
    ''' <summary>
    ''' Articles built from the scan lines, one per accepted line, in input order; the list view and
    ''' the order-proposal save both read from it.
    ''' </summary>
    Dim al As List(Of Artikel)
    Dim anl As List(Of String)
    ''' <summary>
    ''' Result list exposed by Artikelliste: empty until the add button or the automatic export
    ''' fills it from the list view Tags.
    ''' </summary>
    Dim artLi As List(Of Artikel)
    ''' <summary>
    ''' Catalogue dataset; it stays empty when no XML file exists, so every lookup against it finds
    ''' nothing.
    ''' </summary>
    Private ds As dsLorvinixDB
    Sub New(ByVal csvArtikelString As String, ByVal DatenXmlDateipfad As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ds = New dsLorvinixDB
            ' Without a catalogue file yet (before the first close), the articles are looked up online.
            If New IO.FileInfo(DatenXmlDateipfad).Exists Then ds.ReadXml(DatenXmlDateipfad)


            al = New List(Of Artikel)
            anl = New List(Of String)

            Dim tokenz As String = csvArtikelString
            Dim arrArtikel() As String
            Dim x As Integer

            ' Each line needs at least six semicolon fields: field 2 is the cost centre, field 3
            ' the commission, field 4 the scanned code and field 5 the quantity; fields 0 and 1
            ' are not read. Empty lines and lines with fewer fields are skipped without a message.
            arrArtikel = Split(tokenz, vbCrLf)
            For x = 0 To arrArtikel.Length - 1
                If arrArtikel(x).Length > 0 Then
                    Dim feld() As String
                    feld = Split(arrArtikel(x), ";")
                    If feld.Length >= 6 Then

                        Dim artikellistsheetfind As New List(Of Artikel)
                        ' A fresh BindingSource over the Artikel table for each line, so each
                        ' line's Filter starts from the whole table.
                        Dim bs As New BindingSource
                        bs.DataSource = ds
                        bs.DataMember = "Artikel"

                        '##########################
                        'Pruefen ob Artikel unter vbhartikelnummer, produzentenartikelnummer oder 
                        If My.Settings.Version1Modus = False AndAlso My.Settings.AutomatischerExport <> "Automatischer Scannerdaten BDS Export" Then 'version2 BDs Export handling
                            ' Reached only outside Version1Modus and outside the automatic BDS
                            ' export; in those modes no lookup runs and every line falls into the
                            ' unmatched branch below, which keeps the raw scanned code.
                            Try
                                ' Matching is by exact equality against the trimmed code, so
                                ' leading or trailing blanks in the scan do not prevent a match.
                                bs.Filter = String.Format("[EAN] = '{0}' OR [Produzenten Artikelnummer] = '{0}' OR [BELSARO Artikelnummer] = '{0}'", Trim(feld(4)))
                                ' One code may match several rows through EAN, producer number or
                                ' BELSARO number. All of them are collected, and several matches
                                ' lead to the chooser dialog below.
                                For Each dr As DataRowView In bs
                                    Try
                                        ' A row whose reading throws is skipped on its own without
                                        ' ending the search over the other rows.
                                        If TypeOf dr.Row Is dsLorvinixDB.ArtikelRow Then
                                            Dim ArtikelrowDaten As dsLorvinixDB.ArtikelRow = dr.Row
                                            Dim neuerArt As New Artikel(ArtikelrowDaten.BELSARO_Artikelnummer, ArtikelrowDaten.BezeichnungKurz, ArtikelrowDaten.EAN, ArtikelrowDaten.Produzenten_Artikelnummer, ArtikelrowDaten.Mengeneinheit, ArtikelrowDaten.Verpackungseinheit, ArtikelrowDaten.Artikelbild)
                                            neuerArt.Artikelkennzeichen = ArtikelrowDaten.Artikelkennzeichen
                                            ' Commission and cost centre come from the scan line,
                                            ' not from the catalogue.
                                            neuerArt.ScanKommission = feld(3)
                                            neuerArt.ScanKostenstelle = feld(2)
                                            artikellistsheetfind.Add(neuerArt)
                                        End If
                                    Catch ex As Exception

                                    End Try
                                Next

                                'Produzentenartikelnummer suche
                                Dim artnumProduzent As String = Mid(Trim(feld(4)), 15)
                                ' Second local attempt, only when nothing matched and the trimmed
                                ' code is exactly 21 characters: Mid from position 15 keeps
                                ' characters 15 to 21, so the last seven characters are searched
                                ' in the same three columns.
                                If artikellistsheetfind.Count < 1 And Trim(feld(4)).Length = 21 Then
                                    'nach Produzentenartikelnummer suchen da keine BELSARO-Artikelnummer übermittelt wurde.
                                    bs.Filter = String.Format("[EAN] = '{0}' OR [Produzenten Artikelnummer] = '{0}' OR [BELSARO Artikelnummer] = '{0}'", artnumProduzent)
                                    For Each dr As DataRowView In bs
                                        Try
                                            If TypeOf dr.Row Is dsLorvinixDB.ArtikelRow Then
                                                Dim ArtikelrowDaten As dsLorvinixDB.ArtikelRow = dr.Row
                                                Dim neuerArt As New Artikel(ArtikelrowDaten.BELSARO_Artikelnummer, ArtikelrowDaten.BezeichnungKurz, ArtikelrowDaten.EAN, ArtikelrowDaten.Produzenten_Artikelnummer, ArtikelrowDaten.Mengeneinheit, ArtikelrowDaten.Verpackungseinheit, ArtikelrowDaten.Artikelbild)
                                                neuerArt.Artikelkennzeichen = ArtikelrowDaten.Artikelkennzeichen
                                                neuerArt.ScanKommission = feld(3)
                                                neuerArt.ScanKostenstelle = feld(2)
                                                artikellistsheetfind.Add(neuerArt)
                                            End If
                                        Catch ex As Exception

                                        End Try
                                    Next
                                End If

                            Catch ex As Exception

                            End Try


                            If artikellistsheetfind.Count < 1 Then 'Nur wenn Artikel nicht in CSV verzeichnis vorhanden ist, online abfragen
                                'online immer nur die vom Verkaeufer hinterlegte aktuelle sprache holen
                                'keine sprachkennung am artikel tracken
                                Dim ArtikelNummerAbfrage As String = Trim(feld(4))
                                ' The online query depends on LaenderKennzeichen; a value not
                                ' listed here leaves the list empty, so the line ends up
                                ' unmatched. Only the German variants repeat the query with the
                                ' seven-character suffix of a 21-character code, as the local
                                ' fallback does.
                                Select Case LaenderModul.LaenderKennzeichen 'Artikelnummer abfrage durchführen
                                    Case "Deutschland", "DeutschlandThemenShopMontage", "DeutschlandIntern"
                                        artikellistsheetfind = ArtikelFunktionen.ArtikelInformationsAbfrage(ArtikelNummerAbfrage)
                                        If artikellistsheetfind.Count < 1 And ArtikelNummerAbfrage.Length = 21 Then
                                            'Artikelabfrage mit aus EAN umgewandelter Produzenten Artikelnummer
                                            ArtikelNummerAbfrage = Mid(ArtikelNummerAbfrage, 15)
                                            artikellistsheetfind = ArtikelFunktionen.ArtikelInformationsAbfrage(ArtikelNummerAbfrage)
                                        End If
                                    Case "BelgienSylevio" : artikellistsheetfind = ArtikelFunktionen.ArtikelInformationsAbfrageBelgienSylevio(ArtikelNummerAbfrage)
                                    Case "Belgien" : artikellistsheetfind = ArtikelFunktionen.ArtikelInformationsAbfrageBelgien(ArtikelNummerAbfrage)
                                    Case "Griechenland" : artikellistsheetfind = ArtikelFunktionen.ArtikelInformationsAbfrageGriechenland(ArtikelNummerAbfrage)
                                    Case "Niederlande" : artikellistsheetfind = ArtikelFunktionen.ArtikelInformationsAbfrageNiederlande(ArtikelNummerAbfrage)
                                    Case "Tschechien" : artikellistsheetfind = ArtikelFunktionen.ArtikelInformationsAbfrageTschechien(ArtikelNummerAbfrage)
                                    Case "Italien" : artikellistsheetfind = ArtikelFunktionen.ArtikelInformationsAbfrageItalien(ArtikelNummerAbfrage)
                                End Select
                            End If
                        End If
                        '##########################
                        Select Case artikellistsheetfind.Count
                            ' Exactly one match: Val always reads a period as decimal separator,
                            ' so a comma is replaced first; "2,5" becomes 2.5, and with vpeScan on
                            ' this is multiplied by the article's VPE, e.g. 2.5 × 10 = 25. A
                            ' non-numeric field gives quantity 0 and the article is still kept.
                            Case 1
                                If IsNumeric(feld(5)) Then
                                    If My.Settings.vpeScan = True Then
                                        artikellistsheetfind.Item(0).Menge = Val(Replace(feld(5), ",", ".")) * artikellistsheetfind.Item(0).VPE
                                    Else
                                        artikellistsheetfind.Item(0).Menge = Val(Replace(feld(5), ",", "."))
                                    End If
                                Else
                                    artikellistsheetfind.Item(0).Menge = 0
                                End If
                                ' Set again here because articles from the online lookup have not
                                ' been given these values in this code.
                                artikellistsheetfind.Item(0).ScanKommission = feld(3)
                                artikellistsheetfind.Item(0).ScanKostenstelle = feld(2)
                                al.Add(artikellistsheetfind.Item(0))
                            ' Several matches: the user picks one in a modal dialog; if the dialog
                            ' ends without a choice, the scan line is dropped entirely. Otherwise
                            ' the quantity is derived as in the single-match case.
                            Case Is > 1
                                Dim ArtikelauswahlIns As New ArtikelauswahlMehrfachscan(artikellistsheetfind)
                                ArtikelauswahlIns.ShowDialog()
                                If ArtikelauswahlIns.ArtikelAusgewaehlt = True Then
                                    If IsNumeric(feld(5)) Then
                                        If My.Settings.vpeScan = True Then
                                            ArtikelauswahlIns.AusgewaehlterArtikel.Menge = Val(Replace(feld(5), ",", ".")) * ArtikelauswahlIns.AusgewaehlterArtikel.VPE
                                        Else
                                            ArtikelauswahlIns.AusgewaehlterArtikel.Menge = Val(Replace(feld(5), ",", "."))
                                        End If
                                        ArtikelauswahlIns.AusgewaehlterArtikel.ScanKommission = feld(3)
                                        ArtikelauswahlIns.AusgewaehlterArtikel.ScanKostenstelle = feld(2)
                                        al.Add(ArtikelauswahlIns.AusgewaehlterArtikel)
                                    Else
                                        ArtikelauswahlIns.AusgewaehlterArtikel.Menge = 0
                                        ArtikelauswahlIns.AusgewaehlterArtikel.ScanKommission = feld(3)
                                        ArtikelauswahlIns.AusgewaehlterArtikel.ScanKostenstelle = feld(2)
                                        al.Add(ArtikelauswahlIns.AusgewaehlterArtikel)
                                    End If
                                End If
                            ' No match: the line is kept with the scanned code, spaces removed, as
                            ' article number and the raw code as description; the quantity is
                            ' taken as scanned without VPE multiplication, or 0 when not numeric.
                            Case Is < 1
                                If IsNumeric(feld(5)) Then
                                    Dim neuerArt As New Artikel(Replace(feld(4), " ", ""), feld(4).ToString, "", "", "", 0, Val(Replace(feld(5), ",", ".")))
                                    neuerArt.ScanKommission = feld(3)
                                    neuerArt.ScanKostenstelle = feld(2)
                                    al.Add(neuerArt)
                                Else
                                    Dim neuerArt As New Artikel(Replace(feld(4), " ", ""), feld(4).ToString, "", "", "", 0, 0)
                                    neuerArt.ScanKommission = feld(3)
                                    neuerArt.ScanKostenstelle = feld(2)
                                    al.Add(neuerArt) 'amount konntre nicht umgewandelr eden
                                End If
                        End Select
                    End If
                End If
            Next

        Catch ex As Exception
            ' Any exception escaping the loop ends parsing: lines already added stay in al and
            ' later lines are lost; al is created here only if the failure came before its
            ' creation, such as a ReadXml failure.
            If al Is Nothing Then al = New List(Of Artikel)
        End Try

        ' In Version1Modus the list is sent right away and artLi is assigned only on a successful
        ' send, so Artikelliste returns Nothing after a failed or empty send; otherwise artLi
        ' starts as an empty list.
        If My.Settings.Version1Modus = True Then
            'artliste mit Order absenden
            version1BestellungUebermitteln(al)
        Else
            artLi = New List(Of Artikel)
        End If
    End Sub

    ''' <summary>
    ''' Builds one V106 record per article with a positive quantity and sends all records in a
    ''' single web service call; it reports the outcome by message box and, on success, leaves artLi
    ''' empty and closes the form.
    ''' </summary>
    Private Sub version1BestellungUebermitteln(ByVal artliste As List(Of Artikel))
        Dim ws_Version1order As New ws_lorvinix_OrderV1.belsaroTransOrder
        'Proxy Zugangsdaten einstellen 
        Try
            ' Proxy setup uses either the system default proxy or an explicit address and port
            ' with optional credentials. Any exception here is swallowed, and an exception before
            ' the assignment below means the service gets no proxy from these settings.
            If My.Settings.ProxyBetriebAn = True Then
                Dim proxy As System.Net.IWebProxy
                If My.Settings.ProxyStandardUebernehmen = True Then 'Proxy Adresse kann auch weggelassen werden wenn Standardproxy genutzt wird (allerdings kein Zugang mit Proxy authentifikation möglich)
                    proxy = System.Net.WebRequest.DefaultWebProxy 'auf Standardproxy einstellen
                Else
                    'Zugansdaten manuell einstellen
                    proxy = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                    If My.Settings.ProxyBenutzerdatenAn = True Then
                        Dim passwortProxy As String = String.Empty
                        ' A decryption failure leaves the password empty, so the credential is
                        ' still created with the user name.
                        Try
                            Dim pwc As New passwordcrypt("YOUR_PROXY_PASSWORD_KEY")
                            passwortProxy = pwc.passwortentschluesseln(My.Settings.ProxyPasswort)
                        Catch ex As Exception
                            passwortProxy = String.Empty
                        End Try
                        '###################################################################################
                        'Proxydaten eintragen
                        If Not My.Settings.ProxyDomaen = "" Then
                            ' The three-argument credential is used only when a domain is
                            ' configured, otherwise user name and password alone.
                            proxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, passwortProxy, My.Settings.ProxyDomaen)
                        Else
                            proxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, passwortProxy)
                        End If
                    End If
                End If
                ws_Version1order.Proxy = proxy
            End If
        Catch
        End Try

        Dim buffer As String = String.Empty
        Try
            'Artikelliste als V106 nachricht einbinden
            For Each art In artliste

                ' Articles with quantity 0 or below, including unmatched non-numeric scans,
                ' produce no record.
                If art.Menge > 0 Then

                    ' Fields are fixed-width: customer number padded with leading zeros to at
                    ' least 8 characters (never cut), commission cut or padded to exactly 12, cost
                    ' centre to exactly 2. For example cost centre "7" becomes "07" and commission
                    ' "A1" becomes "0000000000A1".
                    Dim kundennummer As String = BELSAROKundennummer
                    While kundennummer.Length < 8
                        kundennummer = "0" & kundennummer
                    End While
                    Dim kommission As String = art.ScanKommission
                    If kommission.Length > 12 Then kommission = Microsoft.VisualBasic.Left(kommission, 12)
                    While kommission.Length < 12
                        kommission = "0" & kommission
                    End While
                    Dim kostenstelle As String = art.ScanKostenstelle
                    If kostenstelle.Length > 2 Then kostenstelle = Microsoft.VisualBasic.Left(kostenstelle, 2)
                    While kostenstelle.Length < 2
                        kostenstelle = "0" & kostenstelle
                    End While
                    ' Article number padded on the right with spaces to at least 25 characters;
                    ' longer numbers are not cut.
                    Dim artnummer As String = art.BELSAROArtikelnummer
                    While artnummer.Length < 25
                        artnummer = artnummer & " "
                    End While
                    ' Menge is turned into text under the current culture, a comma becomes a
                    ' period, then leading zeros pad it to 12: 2.5 written as "2,5" becomes
                    ' "0000000002.5".
                    Dim menge As String = Replace(art.Menge, ",", ".")
                    While menge.Length < 12
                        menge = "0" & menge
                    End While

                    ' Record layout: V106;country code and customer number;cost
                    ' centre;commission;article number;quantity, each ended by CRLF. An exception
                    ' in the loop stops it but keeps the records already in buffer, which are
                    ' still sent.
                    buffer = buffer & "V106" & ";" & LaenderKuerzel & kundennummer & ";" & kostenstelle & ";" & kommission & ";" & artnummer & ";" & menge & vbCrLf

                End If
            Next

        Catch ex As Exception

        End Try

        '##############################################################################################################
        If buffer.Length > 0 Then
            Dim belegIdentRuecklaufID As String = String.Empty
            Try
                belegIdentRuecklaufID = ws_Version1order.BestellungImVersion1ModusUebermitteln_2013_06_13("YOUR_ORDER_SERVICE_PASSWORD", buffer, lang_startform_titel & My.Application.Info.Version.ToString, common.BELSAROKundennummer, common.KundennameAusKundenzugang, "Version1Modus")
            Catch ex As Exception
                belegIdentRuecklaufID = String.Empty
            End Try
            ' Only the exact answer "true" counts as success; any other answer or an exception
            ' shows the failure message and artLi stays unassigned.
            If belegIdentRuecklaufID = "true" Then
                MsgBox(lang_messages_AuftragErfolgreichUebermittelt)

                artLi = New List(Of Artikel)
                Me.Close()
            Else
                MsgBox("Scannerdaten konnten nicht automatisch übermittelt werden.")
            End If

        Else
            MsgBox("Keine Scannerdaten vorhanden.")
        End If
    End Sub

    ''' <summary>
    ''' Button captions come from the language strings; called from Load before the list is filled.
    ''' </summary>
    Private Sub SpracheEinstellen()
        ButtonAddBestellvorschlag.Text = lang_BHT300ArtikelAnzeigeForm_button_name_speichern
        Button_AddOrder.Text = lang_BHT300ArtikelAnzeigeForm_button_name_hinzufuegen
    End Sub

    ''' <summary>
    ''' The list view is filled before the export check because the automatic export reads its rows.
    ''' </summary>
    Private Sub BHT300Artikelanzeige_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SpracheEinstellen()
        ListboxFuellen()

        'Automatisches Übertragungscentermodul verwenden
        Select Case My.Settings.AutomatischerExport
            ' Automatic BDS export: every listed article is copied to artLi and the form closes
            ' without user interaction; because the constructor skips lookups in this mode, these
            ' are unmatched scan lines carrying the raw codes.
            Case "Automatischer Scannerdaten BDS Export"
                For x As Integer = 0 To ListViewArtikel.Items.Count - 1
                    Try
                        Dim neuerArt As Artikel = ListViewArtikel.Items.Item(x).Tag
                        artLi.Add(neuerArt)
                    Catch ex As Exception

                    End Try

                Next
                Me.Close()
        End Select

    End Sub
    ''' <summary>
    ''' Columns are cleared before being added, so the view shows exactly five columns; each article
    ''' in al becomes one row whose Tag holds that article, which the add button and the automatic
    ''' export read back. Any error is shown as a message.
    ''' </summary>
    Private Sub ListboxFuellen()
        Try
            'Spaltenüberschriften setzen
            ListViewArtikel.Columns.Clear()
            ListViewArtikel.Columns.Add(lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bezeichnung, 300, HorizontalAlignment.Left)
            ListViewArtikel.Columns.Add(lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Artikelnummer, 120, HorizontalAlignment.Left)
            ListViewArtikel.Columns.Add(lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_VPE, 65, HorizontalAlignment.Right)
            ListViewArtikel.Columns.Add(lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Mengeneinheit, 120, HorizontalAlignment.Left)
            ListViewArtikel.Columns.Add(lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bestellmenge, 100, HorizontalAlignment.Right)

            ListViewArtikel.Items.Clear()
            For x As Integer = 0 To al.Count - 1
                Dim it As ListViewItem = ListViewArtikel.Items.Add(al(x).Bezeichnung)
                it.SubItems.Add(al(x).BELSAROArtikelnummer)
                it.SubItems.Add(al(x).VPE)
                it.SubItems.Add(al(x).Mengeneinheit)
                it.SubItems.Add(al(x).Menge)
                it.Tag = al(x)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Closing after confirmation leaves artLi as it is, normally the empty list from the
        ' constructor, so the caller receives no articles.
        If MsgBox(lang_messages_ScannerdatenGehenVerloren, MsgBoxStyle.OkCancel, lang_messages_Abbruch) = MsgBoxResult.Ok Then
            Me.Close()
        End If
    End Sub

    Private Sub Button_AddOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AddOrder.Click
        ' artLi can be Nothing here in Version1Modus when the send did not succeed. Each row's Tag
        ' is appended; a failing row shows its error and the remaining rows are still added.
        If artLi Is Nothing Then artLi = New List(Of Artikel)
        For x As Integer = 0 To ListViewArtikel.Items.Count - 1
            Try
                Dim neuerArt As Artikel = ListViewArtikel.Items.Item(x).Tag
                artLi.Add(neuerArt)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Next
        Me.Close()
    End Sub

    Private Sub ButtonAddBestellvorschlag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddBestellvorschlag.Click
        Try
            ' Saves al, not the list view, as a named order proposal; an empty name from the
            ' dialog means nothing is saved, and the form closes only when saving reports True.
            If al.Count > 0 Then
                Dim savebv As New BestellvorschlagSpeichern
                savebv.ShowDialog()
                If savebv.BestellvorschlagName.Length > 0 Then
                    If OrderFunktionen.AuftragAlsBestellvorschlagSpeichern(savebv.BestellvorschlagName, al) = True Then
                        Me.Close()
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Read by the caller after the form closes; artLi's rules decide whether it is empty, filled
    ''' or Nothing.
    ''' </summary>
    Public ReadOnly Property Artikelliste As List(Of Artikel)
        Get
            Return artLi
        End Get
    End Property

    ''' <summary>
    ''' Dragging the form by a tool strip: MouseDown stores the form position and the cursor's
    ''' screen position, and MouseMove shifts the form by the cursor's travel. Example: form at
    ''' (100,50), press at (300,60), cursor now at (320,80) moves the form to (120,70).
    ''' </summary>
    Private Sub ToolStrip1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            StartLocation = Me.Location
            StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If

    End Sub

    Private Sub ToolStrip1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim test As New Point(e.X, e.Y)
            test = Me.PointToScreen(test)
            Me.Location = New Point(StartLocation.X + test.X - StartDragLocation.X, StartLocation.Y + test.Y - StartDragLocation.Y)
        End If
    End Sub

    ''' <summary>
    ''' Same drag handling as ToolStrip1, writing the same two start fields.
    ''' </summary>
    Private Sub ToolStrip2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            StartLocation = Me.Location
            StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim test As New Point(e.X, e.Y)
            test = Me.PointToScreen(test)
            Me.Location = New Point(StartLocation.X + test.X - StartDragLocation.X, StartLocation.Y + test.Y - StartDragLocation.Y)
        End If
    End Sub
    ''' <summary>
    ''' Drag start state, written on MouseDown and read on every MouseMove of either tool strip.
    ''' </summary>
    Protected StartLocation As Point
    Protected StartDragLocation As Point
End Class
