''' <summary>
''' Lists the assortment XML files in a customer-specific folder, shows the articles of the chosen
''' file in a list view, and lets the user order, import, print or mail them. On load, the list box
''' is filled with one entry per file and the selected file is parsed; clicking an entry parses that
''' file instead. The list view rows are the shared state: the other handlers read their fixed
''' column order (description, article number, packaging unit, unit, producer number, marker) rather
''' than going back to the file. Note rows hold only a description, so handlers that check subitem
''' counts skip them.
''' </summary>
Public Class SortimenteAnzeigen


    ''' <summary>
    ''' Sets the form caption and button texts from the language globals; runs before the list is
    ''' filled.
    ''' </summary>
    Private Sub spracheLaden()
        Me.Text = lang_SortimenteAnzeigenForm_label_name_Name
        Me.ToolStripButton1.Text = lang_SortimenteAnzeigenForm_label_name_SortimenteAktualisieren
        Me.ToolStripButtonBarcodelisteDrucken.Text = lang_SortimenteAnzeigenForm_label_name_SortimentDruckenBarcode
        Me.ButtonArtikelDatenbankLaden.Text = lang_SortimenteAnzeigenForm_label_name_AlleArtikelInArtikelDBLaden
        Me.ButtonArtikelInSammelkorb.Text = lang_SortimenteAnzeigenForm_label_name_AlleArtikelInSammelkorbLaden
    End Sub
    ''' <summary>
    ''' Captions are set first, then the assortments are listed, which also fills the article view
    ''' for the entry that becomes selected.
    ''' </summary>
    Private Sub SortimenteAnzeigen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        spracheLaden()
        SortimenteNeuAuflisenInListBox()
    End Sub
    ''' <summary>
    ''' Rebuilds the list box from disk. Binding a new DataSource makes the list box select its
    ''' first entry, so that file is parsed at once. With an empty list nothing is parsed and the
    ''' article view keeps its previous rows.
    ''' </summary>
    Private Sub SortimenteNeuAuflisenInListBox()
        Dim liste As List(Of Sortimentenauflistung) = AuflistungAllerSortimentsNamen()

        ' The list box shows each entry's Name; the entry's Pfad is what gets parsed.
        ListBoxSortimentWaehlen.DataSource = liste
        ListBoxSortimentWaehlen.DisplayMember = "Name"
        ListBoxSortimentWaehlen.Tag = lang_SortimenteAnzeigenForm_label_Column_Sortimentsnummer

        ' The type check also covers the case where there is no selection, which happens when the
        ' folder holds no readable assortment.
        If TypeOf ListBoxSortimentWaehlen.SelectedItem Is Sortimentenauflistung Then
            Dim aktAuflisteung As Sortimentenauflistung = CType(ListBoxSortimentWaehlen.SelectedItem, Sortimentenauflistung)
            SortimentAuslesen(aktAuflisteung.Pfad)
        End If
    End Sub
    ''' <summary>
    ''' Builds one entry per file in the assortment folder. A file that cannot be loaded or lacks
    ''' the expected elements is skipped by the inner Catch, so one broken file does not hide the
    ''' others. A missing folder gives an empty list. Any other failure shows the message and also
    ''' returns an empty list.
    ''' </summary>
    Private Function AuflistungAllerSortimentsNamen() As List(Of Sortimentenauflistung)
        Dim auflistung As New List(Of Sortimentenauflistung)

        Try
            ' The path is the root folder setting, a backslash, the customer number and the
            ' assortment subfolder setting, joined as plain strings, so the subfolder setting must
            ' bring its own leading separator.
            Dim DirI As New IO.DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerSortimente)

            If DirI.Exists Then
                For Each fi As IO.FileInfo In DirI.GetFiles
                    Try
                        Dim SortimentsName As String = String.Empty

                        ' Throws if the file is not valid XML or has no assortment root. Element
                        ' returns Nothing in that case, and HasElements then fails, so control
                        ' goes to the inner Catch.
                        Dim swx As XElement = XDocument.Load(fi.FullName).Element("assortment")
                        ' A root without child elements still produces an entry, with an empty
                        ' display name.
                        If swx.HasElements Then
                            Dim xeSortimentsbezeichnung As XElement = swx.Element("assortmentName")
                            If Not xeSortimentsbezeichnung.IsEmpty Then
                                SortimentsName = xeSortimentsbezeichnung.Value
                            End If
                        End If
                        ' The id is the file name with the extension text removed, e.g. "S100.xml"
                        ' gives "S100". Replace removes every occurrence of that text, not only
                        ' the trailing one.
                        auflistung.Add(New Sortimentenauflistung(Replace(fi.Name, fi.Extension, ""), SortimentsName, fi.FullName))
                    Catch
                    End Try
                Next
            End If

            AuflistungAllerSortimentsNamen = auflistung
        Catch ex As Exception
            ' Only errors outside the per-file loop reach this point, such as an unreadable
            ' folder.
            MsgBox(ex.Message)
            auflistung.Clear()
            AuflistungAllerSortimentsNamen = auflistung
        End Try
    End Function
    ''' <summary>
    ''' Opens the loading dialog modally and relists the assortments only after it closes, so files
    ''' it has written are picked up.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        Dim FormBausaetzeHochladen As New WaitFormBausaetzeLaden
        FormBausaetzeHochladen.ShowDialog()
        SortimenteNeuAuflisenInListBox()

    End Sub
    ''' <summary>
    ''' Re-parses the clicked assortment. Each click reloads its file, so changes on disk show up
    ''' without refreshing.
    ''' </summary>
    Private Sub ListBoxSortimentWaehlen_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBoxSortimentWaehlen.MouseClick
        If TypeOf ListBoxSortimentWaehlen.SelectedItem Is Sortimentenauflistung Then
            Dim aktAuflisteung As Sortimentenauflistung = CType(ListBoxSortimentWaehlen.SelectedItem, Sortimentenauflistung)
            SortimentAuslesen(aktAuflisteung.Pfad)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the article view from one assortment file. Each result element becomes one row,
    ''' with the description in column 0 and the other values as subitems. Columns and items are
    ''' cleared first, so calling this again for the same or another file does not duplicate rows.
    ''' </summary>
    Private Sub SortimentAuslesen(ByVal DateiPfad As String)
        ListViewArtikelanzeige.View = View.Details
        ListViewArtikelanzeige.FullRowSelect = True
        ListViewArtikelanzeige.Columns.Clear()
        ListViewArtikelanzeige.Columns.Add(lang_SortimenteAnzeigenForm_label_Column_Artikelbezeichnung, 300, HorizontalAlignment.Left)
        ListViewArtikelanzeige.Columns.Add(lang_SortimenteAnzeigenForm_label_Column_BELSAROArtikelnummer, 120, HorizontalAlignment.Right)
        ListViewArtikelanzeige.Columns.Add(lang_SortimenteAnzeigenForm_label_Column_Verpackungseinheit, 120, HorizontalAlignment.Right)
        ListViewArtikelanzeige.Columns.Add(lang_SortimenteAnzeigenForm_label_Column_Mengeneinheit, 100, HorizontalAlignment.Left)
        ListViewArtikelanzeige.Columns.Add(lang_SortimenteAnzeigenForm_label_Column_ProduzentenArtikelnummer, 140, HorizontalAlignment.Left)
        ListViewArtikelanzeige.Columns.Add(lang_SortimenteAnzeigenForm_label_Column_KZ, 50, HorizontalAlignment.Left)
        ListViewArtikelanzeige.Items.Clear()


        ' Only result elements under assortment/root are read; other structures yield no rows. A
        ' load failure is not caught here, so it reaches the calling handler.
        Dim x As IEnumerable(Of XElement) = From xt As XElement In XDocument.Load(DateiPfad).Elements("assortment").Elements("root").Elements("result")
        'Bearbeitung der Artikel im Sortiment (Daten befüllen)
        For Each elm As XElement In x
            Dim ArtikelBezeichnung As String = String.Empty
            Dim BELSAROArtikelnummer As String = String.Empty
            Dim ProduzentenArtikelnummer As String = String.Empty
            Dim Verpackungseinheit As Double = 0
            Dim MengeneinheitGeliefert As String = String.Empty
            ' Rows without an article_type attribute get the marker "L", which falls into the
            ' default branch of the double-click order handling.
            Dim ArtikelKennzeichen As String = "L"

            ' Each loop runs at most once, because an element cannot have two attributes with the
            ' same name. A missing attribute keeps the default set above.
            For Each xxa As XAttribute In elm.Attributes("description")
                ArtikelBezeichnung = xxa.Value
            Next
            For Each xxa As XAttribute In elm.Attributes("article")
                ' Spaces are removed from the article number, e.g. "12 345" becomes "12345".
                BELSAROArtikelnummer = Replace(xxa.Value, " ", "")
            Next
            For Each xxa As XAttribute In elm.Attributes("amount_unit")
                ProduzentenArtikelnummer = xxa.Value
            Next
            ' The raw value is stored scaled by 100000. A comma is turned into a dot because Val
            ' only reads a dot as the decimal sign. For example, "250000" gives 2.5, and "abc"
            ' gives 0.
            For Each xxa As XAttribute In elm.Attributes("quantity_unit")
                If IsNumeric(xxa.Value) Then
                    Verpackungseinheit = Val(Replace(xxa.Value, ",", ".")) / 100000
                Else
                    Verpackungseinheit = 0
                End If
            Next
            ' The amount_unit value goes to column 3 and distributor_article to column 4, matching
            ' the column headers rather than the variable names.
            For Each xxa As XAttribute In elm.Attributes("distributor_article")
                MengeneinheitGeliefert = xxa.Value
            Next
            For Each xxa As XAttribute In elm.Attributes("article_type")
                ArtikelKennzeichen = xxa.Value
            Next

            ' Rows whose article number reads "HINWEIS" in any letter case are shown as notes, not
            ' articles.
            If BELSAROArtikelnummer.ToUpper <> "HINWEIS" Then
                ' Subitems are appended as packaging unit, amount_unit, distributor_article and
                ' marker. The article number is then inserted at index 1, which gives the final
                ' order 0 description, 1 number, 2 packaging unit, 3 unit, 4 producer number, 5
                ' marker.
                Dim aktelItem As ListViewItem = ListViewArtikelanzeige.Items.Add(ArtikelBezeichnung)
                ' CStr formats with the current culture and may write a decimal comma, which is
                ' why readers of this column replace comma with dot before Val.
                aktelItem.SubItems.Add(CStr(Verpackungseinheit))
                aktelItem.SubItems.Add(ProduzentenArtikelnummer)
                aktelItem.SubItems.Add(MengeneinheitGeliefert)
                aktelItem.SubItems.Add(ArtikelKennzeichen)
                aktelItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(aktelItem, BELSAROArtikelnummer))

                Dim ArtikelxT As New Artikel(BELSAROArtikelnummer, ArtikelBezeichnung, "", MengeneinheitGeliefert, ProduzentenArtikelnummer, Verpackungseinheit, False) 'Artikelmenge immer Verpackungsgrößenfaukto (aus Lorvinix gelesen)
                'Software spezifische vergebene Kürzel für den Bestellweg (ALS KLARTEXT!)
                ArtikelxT.Artikelkennzeichen = ArtikelKennzeichen
                ' The Artikel in the Tag is what the barcode printing reads; note rows get no Tag
                ' and are left out there.
                aktelItem.Tag = ArtikelxT
            Else
                ' A note row has only the description, so later checks for more than one or more
                ' than four subitems skip it.
                Dim aktelItem As ListViewItem = ListViewArtikelanzeige.Items.Add(ArtikelBezeichnung)

                aktelItem.BackColor = Color.Gray
                aktelItem.ForeColor = Color.White
            End If

        Next

    End Sub
    ''' <summary>
    ''' A right click opens the article image dialog for the first selected row, passing the article
    ''' number and the description.
    ''' </summary>
    Private Sub ListViewArtikelanzeige_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewArtikelanzeige.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim items As ListView.SelectedListViewItemCollection = ListViewArtikelanzeige.SelectedItems

            ' The count check excludes note rows, which have no article number column.
            If items.Count > 0 AndAlso items(0).SubItems.Count > 1 Then
                Dim anzeigen As New ArtikelbildAnzeigen(items(0).SubItems(1).Text, items(0).SubItems(0).Text)
                anzeigen.ShowDialog()
            End If


        End If
    End Sub
    ''' <summary>
    ''' A double click starts an order for the first selected article row. The path depends on the
    ''' marker in column 5: a cutting dialog or a quantity dialog for Z and P, a colour mixing
    ''' dialog for R and A, a kanban quantity dialog for K, and a stock quantity dialog for any
    ''' other marker.
    ''' </summary>
    Private Sub ListViewArtikelanzeige_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewArtikelanzeige.MouseDoubleClick

        Dim items As ListView.SelectedListViewItemCollection = ListViewArtikelanzeige.SelectedItems

        ' More than four subitems means an article row; note rows are ignored. Column 5 exists for
        ' every article row built by the parser.
        If items.Count > 0 AndAlso items(0).SubItems.Count > 4 Then
            Dim Mengeneinheit As String = items(0).SubItems(3).Text
            Dim Verpackungseinheit As Double = 0
            If IsNumeric(items(0).SubItems(2).Text) Then
                ' The comma-to-dot swap undoes the culture formatting used when the cell was
                ' written, e.g. "2,5" gives 2.5.
                Verpackungseinheit = Val(Replace(items(0).SubItems(2).Text, ",", "."))
            End If

            Select Case items(0).SubItems(5).Text.ToUpper

                Case "Z" 'Zuschnitt Meter (sollte nun nicht mehr vorkommen)

                    ' Answering Yes opens the cutting dialog with an article that has no unit and
                    ' a packaging unit of 0. Answering No falls back to a normal stock quantity
                    ' entry.
                    If MsgBox(lang_messages_SieHabenEinenZuschnittartikelGewaehlt & vbNewLine & lang_messages_MochtenSieDenArtikelZuschneidenLassen, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim Artikelelement As New Artikel(items(0).SubItems(1).Text, items(0).SubItems(0).Text, "", items(0).SubItems(4).Text, "", 0)
                        Artikelelement.Artikelkennzeichen = "Z" 'Kennzeichen für lagerbezogende Bestellung
                        Dim ArtikelFenster As New ZuschnittBestellungFuellungen(Artikelelement)
                        ArtikelFenster.ShowDialog()
                    Else
                        Dim MengeForm As New Mengeneingabe(CStr(Verpackungseinheit), Mengeneinheit, "lager") '0 Default Einstellung
                        MengeForm.ShowDialog()
                        ' A quantity of 0 or less, for example after the dialog was cancelled,
                        ' adds nothing and saves nothing.
                        If MengeForm.Menge > 0 Then

                            Startform.ArtikelPositionHinzufuegen(items(0).SubItems(1).Text, items(0).SubItems(0).Text, MengeForm.Menge, items(0).SubItems(4).Text, "", items(0).SubItems(2).Text, items(0).SubItems(3).Text, "", "", "", "", MengeForm.Positionstext)
                            ' The open order is saved right after each position is added.
                            letzteOffeneBestellungSpeichern()

                        End If
                    End If

                Case "R" 'Farbe RAL
                    ' CDbl reads column 2 with the current culture, so it accepts the format that
                    ' CStr wrote there.
                    Dim Artikelelement As New Artikel(items(0).SubItems(1).Text, items(0).SubItems(0).Text, "", items(0).SubItems(4).Text, items(0).SubItems(3).Text, CDbl(items(0).SubItems(2).Text))
                    Artikelelement.Artikelkennzeichen = "R" 'Kennzeichen für lagerbezogende Bestellung
                    Dim MengeForm As New FarbeMischenSikkens(Artikelelement)
                    MengeForm.ShowDialog()

                Case "A" 'Farbe Gartner
                    Dim Artikelelement As New Artikel(items(0).SubItems(1).Text, items(0).SubItems(0).Text, "", items(0).SubItems(4).Text, items(0).SubItems(3).Text, CDbl(items(0).SubItems(2).Text))
                    Artikelelement.Artikelkennzeichen = "A" 'Kennzeichen für lagerbezogende Bestellung
                    Dim MengeForm As New FarbeMischenZobel(Artikelelement)
                    MengeForm.ShowDialog()

                Case "K" 'Kanban Bestellung
                    Dim MengeForm As New Mengeneingabe(CStr(Verpackungseinheit), Mengeneinheit, "kanban")
                    MengeForm.ShowDialog()
                    If MengeForm.Menge > 0 Then

                        ' Kanban positions pass "K" and "kanban" in place of the free position
                        ' text used by the other branches.
                        Startform.ArtikelPositionHinzufuegen(items(0).SubItems(1).Text, items(0).SubItems(0).Text, MengeForm.Menge, items(0).SubItems(4).Text, "", items(0).SubItems(2).Text, items(0).SubItems(3).Text, "", "", "", "", "K", "kanban", "")
                        letzteOffeneBestellungSpeichern()

                    End If

                ' Same flow as Z, but Yes opens the panel-cutting dialog and the article gets the
                ' marker "P".
                Case "P" 'Zuschnitt Meter (sollte nun nicht mehr vorkommen)

                    If MsgBox(lang_messages_SieHabenEinenZuschnittartikelGewaehlt & vbNewLine & lang_messages_MochtenSieDenArtikelZuschneidenLassen, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim Artikelelement As New Artikel(items(0).SubItems(1).Text, items(0).SubItems(0).Text, "", items(0).SubItems(4).Text, "", 0)
                        Artikelelement.Artikelkennzeichen = "P" 'Kennzeichen für lagerbezogende Bestellung
                        Dim ArtikelFenster As New ZuschnittBestellungPlatten(Artikelelement)
                        ArtikelFenster.ShowDialog()
                    Else
                        Dim MengeForm As New Mengeneingabe(CStr(Verpackungseinheit), Mengeneinheit, "lager") '0 Default Einstellung
                        MengeForm.ShowDialog()
                        If MengeForm.Menge > 0 Then

                            Startform.ArtikelPositionHinzufuegen(items(0).SubItems(1).Text, items(0).SubItems(0).Text, MengeForm.Menge, items(0).SubItems(4).Text, "", items(0).SubItems(2).Text, items(0).SubItems(3).Text, "", "", "", "", MengeForm.Positionstext)
                            letzteOffeneBestellungSpeichern()

                        End If
                    End If

                ' Covers "L", the parser's default marker, and every marker not listed above.
                Case Else

                    Dim MengeForm As New Mengeneingabe(CStr(Verpackungseinheit), Mengeneinheit, "lager") '0 Default Einstellung
                    MengeForm.ShowDialog()
                    If MengeForm.Menge > 0 Then

                        Startform.ArtikelPositionHinzufuegen(items(0).SubItems(1).Text, items(0).SubItems(0).Text, MengeForm.Menge, items(0).SubItems(4).Text, "", items(0).SubItems(2).Text, items(0).SubItems(3).Text, "", "", "", "", MengeForm.Positionstext)
                        letzteOffeneBestellungSpeichern()

                    End If

            End Select
        End If


    End Sub
    ''' <summary>
    ''' After confirmation, copies every article row into the article database through Startform.
    ''' </summary>
    Private Sub ButtonArtikelDatenbankLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonArtikelDatenbankLaden.Click
        If MsgBox(lang_messages_AlleArtikelInDBKopieren, MsgBoxStyle.OkCancel, lang_messages_ArtikelDatenbankKopieren) = MsgBoxResult.Ok Then
            For i As Integer = 0 To (ListViewArtikelanzeige.Items.Count - 1)
                If ListViewArtikelanzeige.Items(i).SubItems.Count > 4 Then

                    ' Rows with a numeric packaging unit pass that value (comma swapped to dot)
                    ' and the marker. Other rows pass 0 and no marker.
                    If IsNumeric(ListViewArtikelanzeige.Items(i).SubItems(2).Text) Then
                        'Artikelmenge immer Verpackungsgrößenfaukto (aus Lorvinix gelesen)
                        Dim Element = New Artikel(ListViewArtikelanzeige.Items(i).SubItems(1).Text, ListViewArtikelanzeige.Items(i).SubItems(0).Text, "", ListViewArtikelanzeige.Items(i).SubItems(4).Text, ListViewArtikelanzeige.Items(i).SubItems(3).Text, Val(Replace(ListViewArtikelanzeige.Items(i).SubItems(2).Text, ",", ".")), ListViewArtikelanzeige.Items(i).SubItems(5).Text)
                        ' When the setting is on, the article is replaced by the result of the
                        ' customer-data lookup before it is stored.
                        If My.Settings.KundenartikeldatenAbrufen Then
                            Element = ArtikelKundenInformationsAbfrage(Element)
                        End If
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Element)
                    Else
                        Dim Element = New Artikel(ListViewArtikelanzeige.Items(i).SubItems(1).Text, ListViewArtikelanzeige.Items(i).SubItems(0).Text, "", ListViewArtikelanzeige.Items(i).SubItems(4).Text, ListViewArtikelanzeige.Items(i).SubItems(3).Text, 0)
                        If My.Settings.KundenartikeldatenAbrufen Then
                            Element = ArtikelKundenInformationsAbfrage(Element)
                        End If
                        Startform.ArtikelInDatenbankHinzufuegenMengeneinheitAlsKlartext(Element)
                    End If
                End If
            Next
            ' Shown after the loop whether or not any row was copied.
            MsgBox(lang_messages_ArtikelHinzugefuegt)
        End If
    End Sub

    ''' <summary>
    ''' Prints a barcode list of the shown articles. Nothing happens when the view is empty or the
    ''' print dialog is not confirmed.
    ''' </summary>
    Private Sub ToolStripButtonBarcodelisteDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBarcodelisteDrucken.Click
        If ListViewArtikelanzeige.Items.Count > 0 Then
            If Startform.PrintDialogBarcodeliste.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A new list replaces whatever the print routine held from an earlier run.
                Startform.DruckerBarcodelisteArtikelliste = New List(Of Artikel)
                'Schleife nach geschlossener eingabe!
                'Sobald bestätigt wird Liste kopieren und anzeigen starten
                Dim xl As Artikel
                For i As Integer = 0 To (ListViewArtikelanzeige.Items.Count - 1)
                    ' Only rows carrying an Artikel in their Tag are printed, so note rows are
                    ' left out.
                    If TypeOf ListViewArtikelanzeige.Items(i).Tag Is Artikel Then
                        xl = CType(ListViewArtikelanzeige.Items(i).Tag, Artikel)
                        ' The printed quantity is set to the packaging unit of each article.
                        xl.Menge = xl.VPE
                        Startform.DruckerBarcodelisteArtikelliste.Add(xl)
                    End If
                Next
                ' The mode and the list must be set before Print, which reads them from Startform.
                Startform.DruckerBarcodelisteVPEMenge = "VPE"
                Startform.PrintDocumentBarcodeliste.Print()
            End If
        End If

    End Sub
    ''' <summary>
    ''' A right-button double click on the toolbar reveals the hidden email controls. They stay
    ''' visible until the form closes.
    ''' </summary>
    Private Sub ToolStrip2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Right Then

            TextBoxAMailAdresse.Visible = True
            TextBoxAnsprechpartner.Visible = True
            ' Mono sizes a ToolStripTextBox to its text (none yet: no width to click in).
            TextBoxAMailAdresse.TextBox.MinimumSize = New Size(150, 0)
            TextBoxAnsprechpartner.TextBox.MinimumSize = New Size(150, 0)
            ToolStripSeparator1.Visible = True
            ToolStripSeparator2.Visible = True
            ButtonEMailSenden.Visible = True
            LabelEMailAdr.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Sends the shown article list by email through the web service. Proxy settings are applied
    ''' first, then the service login. The address and contact fields must each hold more than three
    ''' characters. Any error shows its message.
    ''' </summary>
    Private Sub ButtonEMailSenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEMailSenden.Click
        Try

            Dim myWebService As New ws_lorvinix_vorlauf.mailSystemVorlauf

            Try
                ' An error while setting up the proxy is swallowed, and the call goes on without a
                ' proxy.
                If My.Settings.ProxyBetriebAn Then
                    'Proxy
                    Dim myProxy As System.Net.IWebProxy

                    ' Either the system default proxy is used, or one is built from the stored
                    ' address and port.
                    If My.Settings.ProxyStandardUebernehmen Then
                        ' die Einstellungen von Internet Explorer verwenden
                        myProxy = System.Net.WebRequest.DefaultWebProxy
                    Else
                        myProxy = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn Then
                            Dim xPass As String = String.Empty
                            ' If the stored password cannot be decrypted, an empty password is
                            ' used instead of stopping the send.
                            Try
                                Dim xEnc As New passwordcrypt("PASSWORDCRYPT_KEY_PLACEHOLDER")
                                xPass = xEnc.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                xPass = String.Empty
                            End Try

                            ' A domain is passed only when one is stored; otherwise the credential
                            ' has user name and password only.
                            If My.Settings.ProxyDomaen <> "" Then
                                myProxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, xPass, My.Settings.ProxyDomaen)
                            Else
                                myProxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, xPass)
                            End If
                        End If
                    End If
                    myWebService.Proxy = myProxy
                End If
            Catch
            End Try
            Dim myCredentials As New System.Net.NetworkCredential("scm", "SERVICE_PASSWORD_PLACEHOLDER")
            myWebService.Credentials = myCredentials
            myWebService.PreAuthenticate = True

            ' And evaluates both sides, so both lengths are always checked; "abc" (3 characters)
            ' is rejected.
            If TextBoxAMailAdresse.TextLength > 3 And TextBoxAnsprechpartner.TextLength > 3 Then

                ' The article list is built at call time from the current view, and the service's
                ' reply is shown as text.
                MsgBox(myWebService.VorlaufEmailVersenden(BELSAROKundennummer, TextBoxAMailAdresse.Text, TextBoxAnsprechpartner.Text, ArtikelFuerEmailAufbereiten, "HTML", "").ToString)

            Else
                MsgBox("Bitte E-Mail Adresse und Ansprechpartner prüfen!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Flattens the view into one string with "|" after each row. An article row gives
    ''' "description;number;packaging unit unit", e.g. "Screw;12345;2,5 pcs|". A note row gives
    ''' "description;;|". An empty view gives an empty string.
    ''' </summary>
    Private Function ArtikelFuerEmailAufbereiten() As String
        Dim AusgabeArtikelliste As String = String.Empty
        For Each elm As ListViewItem In Me.ListViewArtikelanzeige.Items

            If elm.SubItems.Count > 4 Then
                AusgabeArtikelliste = AusgabeArtikelliste & elm.SubItems(0).Text & ";" & elm.SubItems(1).Text & ";" & elm.SubItems(2).Text & " " & elm.SubItems(3).Text & "|"
            ElseIf elm.SubItems.Count > 0 Then
                AusgabeArtikelliste = AusgabeArtikelliste & elm.SubItems(0).Text & ";;|"
            End If

        Next
        ArtikelFuerEmailAufbereiten = AusgabeArtikelliste
    End Function
    ''' <summary>
    ''' Adds every article row to the order, each with its packaging unit as the quantity, and saves
    ''' after each row.
    ''' </summary>
    Private Sub ButtonArtikelInSammelkorb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonArtikelInSammelkorb.Click
        Try

            ' An error for one article shows its message, and the loop goes on with the next
            ' article.
            For Each elm As ListViewItem In Me.ListViewArtikelanzeige.Items
                Try

                If elm.SubItems.Count > 4 Then
                    Dim Mengeneinheit As String = elm.SubItems(3).Text 'Kein Text wird hinzugefügt!
                    ' Defaults to 1, so a row with a non-numeric packaging unit is still ordered
                    ' once; e.g. "2,5" gives 2.5 and "" gives 1.
                    Dim Verpackungseinheit As Double = 1
                    If IsNumeric(elm.SubItems(2).Text) Then
                        Verpackungseinheit = Val(Replace(elm.SubItems(2).Text, ",", "."))
                    End If

                    ' Unlike the double-click path, no quantity dialog is shown and the position
                    ' text is empty.
                    Startform.ArtikelPositionHinzufuegen(elm.SubItems(1).Text, elm.SubItems(0).Text, Verpackungseinheit, elm.SubItems(4).Text, "", elm.SubItems(2).Text, elm.SubItems(3).Text, "", "", "", "", "")
                    letzteOffeneBestellungSpeichern()
                End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Next
        Catch
        End Try
    End Sub

End Class
