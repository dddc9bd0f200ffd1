''' <summary>
''' Looks up orders by several criteria, lists them, and shows the line items of one order.
''' AuftraegeAbrufen asks a fresh AuftraegeAuftragsverfolgung for orders and writes one row per
''' order into ListViewOverview, storing each order object in its row's Tag. Selecting a row hands
''' that Tag to AuftragspositionenAbrufen, which loads the order's positions into
''' DataGridViewPositionen; two buttons instead fill the grid from a standalone order object. Paging
''' needs Button1 to load a first page, after which ButtonVor reads the last row's Tag to request
''' the next page and appends it. Clicking a tracking cell passes its text to
''' SendungsverfolgungOeffnen, which launches only absolute http or https addresses.
''' </summary>
Public Class Auftragsverfolgung
    ''' <summary>
    ''' Holds the result of the latest order query. AuftraegeAbrufen replaces it on every call, so
    ''' it reflects only the most recent search, while rows already shown keep their own order
    ''' objects in their Tags.
    ''' </summary>
    Dim avf As AuftraegeAuftragsverfolgung

    Public Sub New()
        InitializeComponent()
        ' Created after the designer controls, so avf is set before any handler reads it.
        avf = New AuftraegeAuftragsverfolgung
    End Sub

    Private Sub Auftragsverfolgung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The date search defaults to the seven days ending now; both ends carry the current time
        ' of day because Now is used.
        DateTimePickerBis.Value = Now
        DateTimePickerStart.Value = DateAdd(DateInterval.Day, -7, Now)
        ' A next page is requested from the last shown row, so the button stays off until Button1
        ' has loaded a first page.
        ButtonVor.Enabled = False
    End Sub


    ''' <summary>
    ''' Runs the query chosen by typ and then appends one row per returned order. Every case except
    ''' a continued page rebuilds the six columns and empties the list, so the loop below writes
    ''' into a fresh list. The continued-page case keeps the columns and rows and appends. An
    ''' unknown typ only resets the list and runs no query.
    ''' </summary>
    Public Sub AuftraegeAbrufen(ByVal typ As String)
        Me.Cursor = Cursors.WaitCursor
        ' A new result object on each call means the loop below reads only this call's orders,
        ' never those left from the previous search.
        avf = New AuftraegeAuftragsverfolgung
        ' Any other query replaces the list, so paging stays off until Button1 loads a first page again.
        If typ <> "20igerSchritt" Then ButtonVor.Enabled = False
        Select Case typ
            Case "letzten100"
                avf.AuftraegeAbrufenLetzte100()
                ListViewOverview.Columns.Clear()
                ListViewOverview.Columns.Add("Auftragsnummer", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("von", 80, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("per", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Kommission", 120, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Bestellmerkmale", 200, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Auftragsstatus", 120, HorizontalAlignment.Left)
                ListViewOverview.Items.Clear()
            Case "alleoffenen"
                avf.AuftraegeAbrufenAlleOffenen()
                ListViewOverview.Columns.Clear()
                ListViewOverview.Columns.Add("Auftragsnummer", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("von", 80, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("per", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Kommission", 120, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Bestellmerkmale", 200, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Auftragsstatus", 120, HorizontalAlignment.Left)
                ListViewOverview.Items.Clear()
            Case "naechsteAuslieferung"
                avf.AuftraegeAbrufenNaechsteAuslieferung()
                ListViewOverview.Columns.Clear()
                ListViewOverview.Columns.Add("Auftragsnummer", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("von", 80, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("per", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Kommission", 120, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Bestellmerkmale", 200, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Auftragsstatus", 120, HorizontalAlignment.Left)
                ListViewOverview.Items.Clear()
            Case "kommission"
                avf.AuftraegeAbrufenNachKommission(TextBoxKommission.Text)
                ListViewOverview.Columns.Clear()
                ListViewOverview.Columns.Add("Auftragsnummer", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("von", 80, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("per", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Kommission", 120, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Bestellmerkmale", 200, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Auftragsstatus", 120, HorizontalAlignment.Left)
                ListViewOverview.Items.Clear()
            Case "nachArtikel"
                avf.AuftraegeAbrufenNachArtikelnummer(TextBoxNachArtikel.Text)
                ListViewOverview.Columns.Clear()
                ListViewOverview.Columns.Add("Auftragsnummer", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("von", 80, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("per", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Kommission", 120, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Bestellmerkmale", 200, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Auftragsstatus", 120, HorizontalAlignment.Left)
                ListViewOverview.Items.Clear()
            Case "nachDatum"
                avf.AuftraegeAbrufenNachDatum(DateTimePickerStart.Value, DateTimePickerBis.Value)
                ListViewOverview.Columns.Clear()
                ListViewOverview.Columns.Add("Auftragsnummer", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("von", 80, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("per", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Kommission", 120, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Bestellmerkmale", 200, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Auftragsstatus", 120, HorizontalAlignment.Left)
                ListViewOverview.Items.Clear()
            Case "20igerSchritt"
                ' With rows present, the next page is asked for from the timestamp held by the
                ' last row's order, and the existing columns and rows stay, so new orders land
                ' below the old ones. If the last row's Tag is not an order, no query runs on the
                ' fresh avf.
                If ListViewOverview.Items.Count > 0 Then
                    If TypeOf ListViewOverview.Items(ListViewOverview.Items.Count - 1).Tag Is AuftragAuftragsverfolgung Then
                        Dim auftrIntern As AuftragAuftragsverfolgung = CType(ListViewOverview.Items(ListViewOverview.Items.Count - 1).Tag, AuftragAuftragsverfolgung)
                        avf.AuftraegeAbrufen20Schritt(auftrIntern.timestampLastRecord)
                    End If
                Else
                    ' An empty list means a first page: "start" is requested and the columns are
                    ' built from scratch.
                    avf.AuftraegeAbrufen20Schritt("start")
                    ListViewOverview.Columns.Clear()
                    ListViewOverview.Columns.Add("Auftragsnummer", 100, HorizontalAlignment.Left)
                    ListViewOverview.Columns.Add("von", 80, HorizontalAlignment.Left)
                    ListViewOverview.Columns.Add("per", 100, HorizontalAlignment.Left)
                    ListViewOverview.Columns.Add("Kommission", 120, HorizontalAlignment.Left)
                    ListViewOverview.Columns.Add("Bestellmerkmale", 200, HorizontalAlignment.Left)
                    ListViewOverview.Columns.Add("Auftragsstatus", 120, HorizontalAlignment.Left)
                    ListViewOverview.Items.Clear()

                End If

            ' An unrecognised typ resets the list but calls no query method on the fresh avf.
            Case Else
                ListViewOverview.Columns.Clear()
                ListViewOverview.Columns.Add("Auftragsnummer", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("von", 80, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("per", 100, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Kommission", 120, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Bestellmerkmale", 200, HorizontalAlignment.Left)
                ListViewOverview.Columns.Add("Auftragsstatus", 120, HorizontalAlignment.Left)
                ListViewOverview.Items.Clear()
        End Select

        ' Subitems are added in the same order as the six columns above: number, date, type,
        ' customer order number, characteristics and state.
        For i As Integer = 0 To avf.listAuftraege.Count - 1
            Dim lvi As ListViewItem = ListViewOverview.Items.Add(avf.listAuftraege.Item(i).orderNumber)
            ' An eight-character date is rearranged as characters 7 and 8, a dot, 5 and 6, a dot,
            ' then 1 to 4. For example, "12345678" becomes "78.56.1234". A date of any other
            ' length is shown unchanged.
            If avf.listAuftraege.Item(i).orderDate.Length = 8 Then
                lvi.SubItems.Add(avf.listAuftraege.Item(i).orderDate(6) & avf.listAuftraege.Item(i).orderDate(7) & "." & avf.listAuftraege.Item(i).orderDate(4) & avf.listAuftraege.Item(i).orderDate(5) & "." & avf.listAuftraege.Item(i).orderDate(0) & avf.listAuftraege.Item(i).orderDate(1) & avf.listAuftraege.Item(i).orderDate(2) & avf.listAuftraege.Item(i).orderDate(3))
            Else
                lvi.SubItems.Add(avf.listAuftraege.Item(i).orderDate)
            End If
            lvi.SubItems.Add(avf.listAuftraege.Item(i).orderType)
            lvi.SubItems.Add(avf.listAuftraege.Item(i).customerOrderNumber)
            lvi.SubItems.Add(avf.listAuftraege.Item(i).orderCharacteristics)
            lvi.SubItems.Add(avf.listAuftraege.Item(i).orderState)

            ' The whole order object is kept in the row. Selection reads it to fetch positions,
            ' and paging reads the last row's timestamp from it.
            lvi.Tag = avf.listAuftraege.Item(i)
        Next
        ' Restored only after every row is added, so the wait cursor covers both the query and the
        ' list filling.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens tracking for the first selected row of a ListView sender, reading its subitem at index
    ''' 12. The row must have at least thirteen subitems. Only texts longer than five characters are
    ''' passed on, so short values are ignored.
    ''' </summary>
    Private Sub ListViewPositionen_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If TypeOf (sender) Is ListView Then
            If CType(sender, ListView).SelectedItems.Count > 0 Then
                If CType(sender, ListView).SelectedItems.Item(0).SubItems.Item(12).Text.Length > 5 Then
                    SendungsverfolgungOeffnen(CType(sender, ListView).SelectedItems.Item(0).SubItems.Item(12).Text)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Also fires when the selection is cleared. In that case AuftragspositionenAbrufen finds no
    ''' selected row and leaves the grid as it is. The empty typ routes to the Case Else branch.
    ''' </summary>
    Private Sub ListViewOverview_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewOverview.SelectedIndexChanged
        AuftragspositionenAbrufen("")
    End Sub


    ''' <summary>
    ''' Fills the grid with an order's positions in thirteen columns. "naechsteAuslieferung" and
    ''' "offenePositionen" use a new order object unrelated to the list and pass typ to
    ''' AuftragDetailsAbrufen. Any other typ uses the selected row's order and passes typ on
    ''' unchanged. Column index 12 is Sendungsverfolgung, which the cell-click handler relies on.
    ''' </summary>
    Public Sub AuftragspositionenAbrufen(ByVal typ As String)
        Select Case typ

            Case "naechsteAuslieferung"
                Dim auftr As New AuftragAuftragsverfolgung
                auftr.AuftragDetailsAbrufen(typ)
                ' The widths are fitted to the rows again below; while the columns are added, Mono cannot fit them.
                DataGridViewPositionen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                DataGridViewPositionen.Columns.Clear()
                DataGridViewPositionen.Columns.Add("Artikelnummer", "Artikelnummer")
                DataGridViewPositionen.Columns.Add("Status", "Status")
                DataGridViewPositionen.Columns.Add("Bezeichnung", "Bezeichnung")
                DataGridViewPositionen.Columns.Add("Datum", "Datum")
                DataGridViewPositionen.Columns.Add("Bestellt", "Bestellt")
                DataGridViewPositionen.Columns.Add("Bestätigt", "Bestätigt")
                DataGridViewPositionen.Columns.Add("Einheit", "Einheit")
                DataGridViewPositionen.Columns.Add("Lager", "Lager")
                DataGridViewPositionen.Columns.Add("Lieferscheinnr.", "Lieferscheinnr.")
                DataGridViewPositionen.Columns.Add("Rechnungsnr.", "Rechnungsnr.")
                DataGridViewPositionen.Columns.Add("Bemerkung", "Bemerkung")
                DataGridViewPositionen.Columns.Add("Versandart", "Versandart")
                DataGridViewPositionen.Columns.Add("Sendungsverfolgung", "Sendungsverfolgung")
                DataGridViewPositionen.Rows.Clear()
                For i As Integer = 0 To auftr.Positionsliste.Count - 1
                    ' Arguments must follow the column order above. Bemerkung joins posTextBegin
                    ' and posTextEnd with a single space, so two empty texts still leave one
                    ' space.
                    DataGridViewPositionen.Rows.Add(auftr.Positionsliste.Item(i).articleId, auftr.Positionsliste.Item(i).state, auftr.Positionsliste.Item(i).articleDescription, auftr.Positionsliste.Item(i).datum, auftr.Positionsliste.Item(i).requestQuantity, auftr.Positionsliste.Item(i).confirmedQuantity, auftr.Positionsliste.Item(i).quantityUnitTxt, auftr.Positionsliste.Item(i).stock, auftr.Positionsliste.Item(i).deliveryNumber, auftr.Positionsliste.Item(i).invoiceNumber, auftr.Positionsliste.Item(i).posTextBegin & " " & auftr.Positionsliste.Item(i).posTextEnd, auftr.Positionsliste.Item(i).typeOfDispatch, auftr.Positionsliste.Item(i).trackingUrl)
                Next
                ' Switched back only after all rows exist, so the widths fit every cell of the
                ' finished grid.
                DataGridViewPositionen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Case "offenePositionen"
                Dim auftr As New AuftragAuftragsverfolgung
                auftr.AuftragDetailsAbrufen(typ)
                ' Same sequence as the branch above: no auto-sizing while columns are built, a
                ' full rebuild, and auto-sizing again at the end.
                DataGridViewPositionen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                DataGridViewPositionen.Columns.Clear()
                DataGridViewPositionen.Columns.Add("Artikelnummer", "Artikelnummer")
                DataGridViewPositionen.Columns.Add("Status", "Status")
                DataGridViewPositionen.Columns.Add("Bezeichnung", "Bezeichnung")
                DataGridViewPositionen.Columns.Add("Datum", "Datum")
                DataGridViewPositionen.Columns.Add("Bestellt", "Bestellt")
                DataGridViewPositionen.Columns.Add("Bestätigt", "Bestätigt")
                DataGridViewPositionen.Columns.Add("Einheit", "Einheit")
                DataGridViewPositionen.Columns.Add("Lager", "Lager")
                DataGridViewPositionen.Columns.Add("Lieferscheinnr.", "Lieferscheinnr.")
                DataGridViewPositionen.Columns.Add("Rechnungsnr.", "Rechnungsnr.")
                DataGridViewPositionen.Columns.Add("Bemerkung", "Bemerkung")
                DataGridViewPositionen.Columns.Add("Versandart", "Versandart")
                DataGridViewPositionen.Columns.Add("Sendungsverfolgung", "Sendungsverfolgung")
                DataGridViewPositionen.Rows.Clear()
                For i As Integer = 0 To auftr.Positionsliste.Count - 1
                    DataGridViewPositionen.Rows.Add(auftr.Positionsliste.Item(i).articleId, auftr.Positionsliste.Item(i).state, auftr.Positionsliste.Item(i).articleDescription, auftr.Positionsliste.Item(i).datum, auftr.Positionsliste.Item(i).requestQuantity, auftr.Positionsliste.Item(i).confirmedQuantity, auftr.Positionsliste.Item(i).quantityUnitTxt, auftr.Positionsliste.Item(i).stock, auftr.Positionsliste.Item(i).deliveryNumber, auftr.Positionsliste.Item(i).invoiceNumber, auftr.Positionsliste.Item(i).posTextBegin & " " & auftr.Positionsliste.Item(i).posTextEnd, auftr.Positionsliste.Item(i).typeOfDispatch, auftr.Positionsliste.Item(i).trackingUrl)
                Next
                DataGridViewPositionen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Case Else
                ' Needs a selected row whose Tag holds an order; otherwise the grid keeps its
                ' previous content.
                If ListViewOverview.SelectedItems.Count > 0 Then
                    If TypeOf ListViewOverview.SelectedItems.Item(0).Tag Is AuftragAuftragsverfolgung Then
                        Dim auftrBeschafft As AuftragAuftragsverfolgung = CType(ListViewOverview.SelectedItems.Item(0).Tag, AuftragAuftragsverfolgung)
                        ' Details are fetched into the object stored in the row's Tag, and its
                        ' Positionsliste is then read from that same object.
                        auftrBeschafft.AuftragDetailsAbrufen(typ)

                        DataGridViewPositionen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                        DataGridViewPositionen.Columns.Clear()
                        DataGridViewPositionen.Columns.Add("Artikelnummer", "Artikelnummer")
                        DataGridViewPositionen.Columns.Add("Status", "Status")
                        DataGridViewPositionen.Columns.Add("Bezeichnung", "Bezeichnung")
                        DataGridViewPositionen.Columns.Add("Datum", "Datum")
                        DataGridViewPositionen.Columns.Add("Bestellt", "Bestellt")
                        DataGridViewPositionen.Columns.Add("Bestätigt", "Bestätigt")
                        DataGridViewPositionen.Columns.Add("Einheit", "Einheit")
                        DataGridViewPositionen.Columns.Add("Lager", "Lager")
                        DataGridViewPositionen.Columns.Add("Lieferscheinnr.", "Lieferscheinnr.")
                        DataGridViewPositionen.Columns.Add("Rechnungsnr.", "Rechnungsnr.")
                        DataGridViewPositionen.Columns.Add("Bemerkung", "Bemerkung")
                        DataGridViewPositionen.Columns.Add("Versandart", "Versandart")
                        DataGridViewPositionen.Columns.Add("Sendungsverfolgung", "Sendungsverfolgung")
                        DataGridViewPositionen.Rows.Clear()
                        For i As Integer = 0 To auftrBeschafft.Positionsliste.Count - 1
                            DataGridViewPositionen.Rows.Add(auftrBeschafft.Positionsliste.Item(i).articleId, auftrBeschafft.Positionsliste.Item(i).state, auftrBeschafft.Positionsliste.Item(i).articleDescription, auftrBeschafft.Positionsliste.Item(i).datum, auftrBeschafft.Positionsliste.Item(i).requestQuantity, auftrBeschafft.Positionsliste.Item(i).confirmedQuantity, auftrBeschafft.Positionsliste.Item(i).quantityUnitTxt, auftrBeschafft.Positionsliste.Item(i).stock, auftrBeschafft.Positionsliste.Item(i).deliveryNumber, auftrBeschafft.Positionsliste.Item(i).invoiceNumber, auftrBeschafft.Positionsliste.Item(i).posTextBegin & " " & auftrBeschafft.Positionsliste.Item(i).posTextEnd, auftrBeschafft.Positionsliste.Item(i).typeOfDispatch, auftrBeschafft.Positionsliste.Item(i).trackingUrl)
                        Next
                        ' Widths are fitted to the selected order's rows, after they have all been
                        ' added.
                        DataGridViewPositionen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

                    End If
                End If
        End Select
    End Sub

    Private Sub ButtonLetzte100Auftraege_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Replaces the list with the result of the last-hundred query.
        AuftraegeAbrufen("letzten100")
    End Sub

    Private Sub ButtonAlleOffene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAlleOffene.Click
        ' Fills the positions grid, not the order list, so the orders shown stay as they were.
        AuftragspositionenAbrufen("offenePositionen")
        ' Both search boxes are emptied, so neither shows a criterion that this button did not
        ' use.
        TextBoxKommission.Text = "" : TextBoxNachArtikel.Text = ""
    End Sub

    Private Sub ButtonNaechsteAuslieferung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNaechsteAuslieferung.Click
        AuftragspositionenAbrufen("naechsteAuslieferung")
        TextBoxKommission.Text = "" : TextBoxNachArtikel.Text = ""
    End Sub

    Private Sub ButtonKommission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKommission.Click
        ' An empty search text stops with a message box. No query runs and the list keeps its
        ' rows.
        If TextBoxKommission.TextLength > 0 Then
            AuftraegeAbrufen("kommission")
            ' Clearing the article box leaves only the criterion just used filled in.
            TextBoxNachArtikel.Text = ""
        Else
            MsgBox("Text prüfen")
        End If
    End Sub

    Private Sub ButtonNachArtikel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNachArtikel.Click
        ' An empty article text stops with a message box, and the list keeps its current rows.
        If TextBoxNachArtikel.TextLength > 0 Then
            AuftraegeAbrufen("nachArtikel")
            ' Clearing the commission box leaves only the article criterion filled in.
            TextBoxKommission.Text = ""
        Else
            MsgBox("Text prüfen")
        End If
    End Sub

    Private Sub ButtonNachDatum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNachDatum.Click
        ' Uses both pickers' full values, including the time of day.
        AuftraegeAbrufen("nachDatum")
        TextBoxKommission.Text = "" : TextBoxNachArtikel.Text = ""
    End Sub

    Private Sub ButtonVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVor.Click
        ' Appends the page after the last shown row. The button is enabled only by Button1 and
        ' turned off again by any other query.
        AuftraegeAbrufen("20igerSchritt")
    End Sub

    Private Sub DataGridViewPositionen_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewPositionen.CellMouseClick
        Try
            ' Index 12 is the Sendungsverfolgung column. A header click gives RowIndex -1, and an
            ' empty cell has Nothing as its Value. The resulting exceptions end in the empty
            ' Catch, so such a click simply does nothing.
            If e.ColumnIndex = 12 Then
                SendungsverfolgungOeffnen(DataGridViewPositionen.Rows(e.RowIndex).Cells.Item(12).Value.ToString)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SendungsverfolgungOeffnen(ByVal adresse As String)
        ' Receives the result of the parse; it stays Nothing when the text is not a valid URI.
        Dim ziel As System.Uri = Nothing
        ' Only an absolute URI with the http or https scheme is started. Relative, malformed or
        ' other-scheme texts are ignored without a message.
        If System.Uri.TryCreate(adresse, System.UriKind.Absolute, ziel) AndAlso _
            (ziel.Scheme = System.Uri.UriSchemeHttp OrElse ziel.Scheme = System.Uri.UriSchemeHttps) Then
            ' AbsoluteUri is the parsed and normalised form, not the raw cell text. Process.Start
            ' opens it through the system shell.
            System.Diagnostics.Process.Start(ziel.AbsoluteUri)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clearing first makes AuftraegeAbrufen take its empty-list branch and request the "start"
        ' page. ButtonVor is enabled afterwards, so later clicks continue from the last row.
        ListViewOverview.Items.Clear()
        AuftraegeAbrufen("20igerSchritt")
        ButtonVor.Enabled = True
    End Sub
End Class
