' Lists saved order files from a history folder, shows the header of each order in a list view,
' shows the positions of the selected order in a grid, and lets the user copy those positions into
' the Auftragspositionen table or delete the order file. On load, the captions are set first, and
' then BestellungenAuflisten calls BestellungenEinlesen, which parses the headerInformation of
' each file into an AuftragAuflistung that is stored in the Tag of its list item. Selecting an
' item copies its header values into the private fields and calls AuftragAuslesen, which loads the
' same file again and fills DataGridViewPositionen with one row per article. The import button
' reads those grid cells back, so it only finds rows after a selection has filled the grid. The
' delete button removes the selected file and rebuilds the list. The column layout of both views
' follows LaenderModul.LaenderKennzeichen.
Imports System.IO
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.IO.Ports
''' <summary>
''' Form code. The order list is rebuilt from disk on load and after each delete, and the position
''' grid is rebuilt on each selection.
''' </summary>
Public Class BestellungenVerwalten
    Private BestellungenListe As ListView.ListViewItemCollection
    ''' <summary>
    ''' This field and the _AuftragSpeichern fields below hold the header values of the last
    ''' selected order. They are written only when an item is selected, so clearing the selection
    ''' leaves the previous values in place.
    ''' </summary>
    Private _AuftragSpeichernKommission As String = String.Empty
    Private _AuftragSpeichernLocation As String = String.Empty
    Private _AuftragSpeichernAdress As String = String.Empty
    Private _AuftragSpeichernPartialShipmentAllowed As String = String.Empty
    Private _AuftragSpeichernInfo1 As String = String.Empty
    ''' <summary>
    ''' Full path of the file behind the last selected order, taken from
    ''' AuftragAuflistung.Dateipfad.
    ''' </summary>
    Private _AuftragDateiPfad As String = String.Empty
    Private _AuftragSpeichernCreationDatum As String = String.Empty

    ''' <summary>
    ''' Sets the captions of the two labels and the two toolbar buttons from the lang_ strings. The
    ''' load handler calls it before the list is built.
    ''' </summary>
    Private Sub spracheLaden()

        Me.Label1.Text = lang_UebermittelteAuftraegeAnzeigenForm_label_name_auftraege
        Me.Label2.Text = lang_UebermittelteAuftraegeAnzeigenForm_label_name_position
        Me.ToolStripButton1.Text = lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragInSammelkorbLaden
        Me.ToolStripButton2.Text = lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragAusListeLoeschen
    End Sub

    Private Sub BestellungenVerwalten_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If LaenderModul.LaenderKennzeichen = "Deutschland" Then
        End If
    End Sub

    ''' <summary>
    ''' Captions are set first, then the list is filled from the history folder.
    ''' </summary>
    Private Sub BestellungenAnzeigen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        spracheLaden()
        BestellungenAuflisten()
    End Sub

    ''' <summary>
    ''' Rebuilds the columns and items of ListViewBestellAuswahl from a fresh read of the folder, so
    ''' it can be called again after a delete. Each item's Tag holds its AuftragAuflistung, and the
    ''' selection and delete handlers read that Tag. In every branch each item gets exactly one
    ''' value per column, in the order the columns are added.
    ''' </summary>
    Private Sub BestellungenAuflisten()
        Dim Auftragsliste As List(Of AuftragAuflistung) = BestellungenEinlesen()

        Me.ListViewBestellAuswahl.FullRowSelect = True
        Me.ListViewBestellAuswahl.View = View.Details
        ' Columns are cleared so that repeated calls do not append a second set of headers.
        Me.ListViewBestellAuswahl.Columns.Clear()
        ' Matched against exact values. Any other value, including an empty one, falls through to
        ' Case Else.
        Select Case LaenderModul.LaenderKennzeichen
            ' Six columns and six values per item: Kommission, status, date, info1, position count
            ' and Auftragsnummer, each shown at its own width.
            Case "DeutschlandIntern"
                'Kommission, Info1, quantityPositions
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission, 160, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add("Auftragsstatus", 120, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add("Auftragsdatum", 140, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information, 280, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen, 100, HorizontalAlignment.Right)
                Me.ListViewBestellAuswahl.Columns.Add("Auftragsnummer", 140, HorizontalAlignment.Right)
                Me.ListViewBestellAuswahl.Items.Clear()
                For i As Integer = 0 To (Auftragsliste.Count - 1)
                    Dim Eintrag As ListViewItem = Me.ListViewBestellAuswahl.Items.Add(Auftragsliste(i).kommission)
                    Eintrag.Tag = Auftragsliste(i)
                    Eintrag.SubItems.Add(Auftragsliste(i).Auftragsstatus)
                    Eintrag.SubItems.Add(Auftragsliste(i).creationDate)
                    Eintrag.SubItems.Add(Auftragsliste(i).info1)
                    Eintrag.SubItems.Add(Auftragsliste(i).quantityPositions)
                    Eintrag.SubItems.Add(Auftragsliste(i).Auftragsnummer)
                Next
            ' Adds a "Letzte Änderung" column filled from DateLastChange. The seventh column has
            ' no header and a width of 1 pixel, so the Auftragsnummer placed in it is practically
            ' hidden.
            Case "Deutschland"
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission, 160, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add("Auftragsstatus", 120, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add("Auftragsdatum", 140, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add("Letzte Änderung", 140, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information, 355, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen, 100, HorizontalAlignment.Right)
                Me.ListViewBestellAuswahl.Columns.Add("", 1, HorizontalAlignment.Right)
                Me.ListViewBestellAuswahl.Items.Clear()
                For i As Integer = 0 To (Auftragsliste.Count - 1)
                    Dim Eintrag As ListViewItem = Me.ListViewBestellAuswahl.Items.Add(Auftragsliste(i).kommission)
                    Eintrag.Tag = Auftragsliste(i)
                    Eintrag.SubItems.Add(Auftragsliste(i).Auftragsstatus)
                    Eintrag.SubItems.Add(Auftragsliste(i).creationDate)
                    Eintrag.SubItems.Add(Auftragsliste(i).DateLastChange)
                    Eintrag.SubItems.Add(Auftragsliste(i).info1)
                    Eintrag.SubItems.Add(Auftragsliste(i).quantityPositions)
                    Eintrag.SubItems.Add(Auftragsliste(i).Auftragsnummer)
                Next

            ' Same layout and item values as the "Deutschland" case.
            Case "DeutschlandThemenShopMontage"
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission, 160, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add("Auftragsstatus", 120, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add("Auftragsdatum", 140, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add("Letzte Änderung", 140, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information, 355, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen, 100, HorizontalAlignment.Right)
                Me.ListViewBestellAuswahl.Columns.Add("", 1, HorizontalAlignment.Right)

                Me.ListViewBestellAuswahl.Items.Clear()
                For i As Integer = 0 To (Auftragsliste.Count - 1)
                    Dim Eintrag As ListViewItem = Me.ListViewBestellAuswahl.Items.Add(Auftragsliste(i).kommission)
                    Eintrag.Tag = Auftragsliste(i)
                    Eintrag.SubItems.Add(Auftragsliste(i).Auftragsstatus)
                    Eintrag.SubItems.Add(Auftragsliste(i).creationDate)
                    Eintrag.SubItems.Add(Auftragsliste(i).DateLastChange)
                    Eintrag.SubItems.Add(Auftragsliste(i).info1)
                    Eintrag.SubItems.Add(Auftragsliste(i).quantityPositions)
                    Eintrag.SubItems.Add(Auftragsliste(i).Auftragsnummer)
                Next

            ' The second column has no header and is 1 pixel wide, yet it receives Auftragsstatus,
            ' so the status is practically hidden. The date goes under the datum caption, and
            ' Auftragsnummer again lands in a 1 pixel column.
            Case Else
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission, 160, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add("", 1, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum, 140, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information, 355, HorizontalAlignment.Left)
                Me.ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen, 100, HorizontalAlignment.Right)
                Me.ListViewBestellAuswahl.Columns.Add("", 1, HorizontalAlignment.Right)

                Me.ListViewBestellAuswahl.Items.Clear()
                For i As Integer = 0 To (Auftragsliste.Count - 1)
                    Dim Eintrag As ListViewItem = Me.ListViewBestellAuswahl.Items.Add(Auftragsliste(i).kommission)
                    Eintrag.Tag = Auftragsliste(i)
                    Eintrag.SubItems.Add(Auftragsliste(i).Auftragsstatus)
                    Eintrag.SubItems.Add(Auftragsliste(i).creationDate)
                    Eintrag.SubItems.Add(Auftragsliste(i).info1)
                    Eintrag.SubItems.Add(Auftragsliste(i).quantityPositions)
                    Eintrag.SubItems.Add(Auftragsliste(i).Auftragsnummer)
                Next


        End Select
    End Sub
    ''' <summary>
    ''' Returns one entry per order file whose header has a non-empty Kommission. A missing folder
    ''' gives an empty list. A file that throws while being read is skipped, and the scan goes on
    ''' with the next file.
    ''' </summary>
    Private Function BestellungenEinlesen() As List(Of AuftragAuflistung)
        ' Filled once per readable file that has a Kommission. The list order follows the order in
        ' which GetFiles returns the files.
        Dim auftragsliste As New List(Of AuftragAuflistung)
        Try
            ' The path is plain concatenation with a single backslash after the root, so the two
            ' folder settings must carry their own separators. For example, root A, number 7 and
            ' settings \B and \C give A\7\B\C.
            Dim OrderDirectory As New DirectoryInfo(My.Settings.OrdnerStamm + "\" + BELSAROKundennummer + My.Settings.OrdnerBestellungenStamm + My.Settings.OrdnerBestellungenHistory)
            Dim File As FileInfo
            ' A missing folder skips the scan and returns the empty list.
            If OrderDirectory.Exists = True Then
                ' No file-name filter is applied, so every file in the folder is tried as an
                ' order.
                For Each File In OrderDirectory.GetFiles
                    Try
                    ' These locals are declared inside the loop, so a file with a missing element
                    ' gets an empty string, not the value from the previous file.
                    Dim Kommission As String = String.Empty
                    Dim CreationDate As String = String.Empty
                    Dim LastChange As String = String.Empty
                    Dim Location As String = String.Empty
                    Dim Adress As String = String.Empty
                    Dim PartialShipmentAllowed As String = String.Empty
                    Dim info1 As String = String.Empty
                    Dim quantityPositions As String = String.Empty
                    Dim Auftragsnummer As String = String.Empty
                    Dim Auftragsstatus As String = String.Empty

                    ' Every file in the folder is parsed as XML. A file that is not valid XML
                    ' throws here and is skipped.
                    Dim sProduct = From Product In XDocument.Load(File.FullName).Elements("root").Elements("headerInformation") _
                                   Let xe = Product _
                                   Select xe

                    ' Each loop below overwrites its variable, so if a file has several
                    ' headerInformation blocks or repeats a child element, the last occurrence
                    ' wins. A missing element leaves the empty string.
                    For Each XmlProduct In sProduct
                        '<Kommission>16</Kommission>
                        For Each element As XElement In From order In XmlProduct.Elements("Kommission") _
                           Let xxa = order _
                           Select xxa
                            Kommission = element.Value
                        Next
                        For Each element As XElement In From order In XmlProduct.Elements("creationDate") _
                          Let xxa = order _
                          Select xxa
                            CreationDate = element.Value
                        Next
                        For Each element As XElement In From order In XmlProduct.Elements("lastChange") _
                          Let xxa = order _
                          Select xxa
                            LastChange = element.Value
                        Next

                        For Each element As XElement In From order In XmlProduct.Elements("location") _
                            Let xxa = order _
                            Select xxa
                            Location = element.Value
                        Next

                        For Each element As XElement In From order In XmlProduct.Elements("adress") _
                            Let xxa = order _
                            Select xxa
                            Adress = element.Value
                        Next

                        For Each element As XElement In From order In XmlProduct.Elements("partialShipmentAllowed") _
                            Let xxa = order _
                            Select xxa
                            PartialShipmentAllowed = element.Value
                        Next
                        For Each element As XElement In From order In XmlProduct.Elements("info1") _
                            Let xxa = order _
                            Select xxa
                            info1 = element.Value
                        Next

                        For Each element As XElement In From order In XmlProduct.Elements("quantityPositions") _
                            Let xxa = order _
                            Select xxa
                            quantityPositions = element.Value
                        Next
                        For Each element As XElement In From order In XmlProduct.Elements("orderNumber") _
                          Let xxa = order _
                          Select xxa
                            Auftragsnummer = element.Value
                        Next
                        For Each element As XElement In From order In XmlProduct.Elements("orderStatus") _
                         Let xxa = order _
                         Select xxa
                            Auftragsstatus = element.Value
                        Next

                    Next
                    ' A file without a Kommission, or with an empty one, is left out of the list,
                    ' even when its XML is valid.
                    If Kommission <> String.Empty Then
                        ' File.FullName becomes Dateipfad. AuftragAuslesen later reloads the
                        ' positions from this path, and the delete button removes this path.
                        auftragsliste.Add(New AuftragAuflistung(Kommission, CreationDate, Location, Adress, PartialShipmentAllowed, info1, quantityPositions, File.FullName, Auftragsnummer, Auftragsstatus, LastChange))
                    End If
                    Catch exDatei As Exception
                    End Try
                Next
            End If
            ' Reached after a full scan. An error outside the per-file Try, such as on GetFiles,
            ' returns whatever was collected up to that point.
            Return auftragsliste
        Catch ex As Exception
            Return auftragsliste
        End Try
    End Function

    ''' <summary>
    ''' SelectedIndexChanged also fires when an item is deselected, so the count check skips the
    ''' state with nothing selected. Only the first selected item is used. Any exception is
    ''' swallowed, so the grid keeps its previous content.
    ''' </summary>
    Private Sub ListViewBestellAuswahl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewBestellAuswahl.SelectedIndexChanged
        Try
            If ListViewBestellAuswahl.SelectedItems.Count > 0 Then
                ' Every item added in BestellungenAuflisten has an AuftragAuflistung in its Tag,
                ' which this cast relies on.
                Dim Tmp_Auftrag As AuftragAuflistung = DirectCast(ListViewBestellAuswahl.SelectedItems(0).Tag, AuftragAuflistung)
                Me._AuftragDateiPfad = Tmp_Auftrag.Dateipfad
                Me._AuftragSpeichernAdress = Tmp_Auftrag.adress
                Me._AuftragSpeichernInfo1 = Tmp_Auftrag.info1
                Me._AuftragSpeichernKommission = Tmp_Auftrag.kommission
                Me._AuftragSpeichernLocation = Tmp_Auftrag.locationId
                Me._AuftragSpeichernPartialShipmentAllowed = Tmp_Auftrag.partialShipmentAllowed
                Me._AuftragSpeichernCreationDatum = Tmp_Auftrag.creationDate
                ' Loads the positions from the file on disk, so the grid shows the file as it is
                ' at selection time, which can differ from when the list was built.
                AuftragAuslesen(Tmp_Auftrag)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills DataGridViewPositionen with one row per article element of the order file. Rows and
    ''' columns are cleared first, so a file that fails to load leaves an empty grid, or columns
    ''' with no rows if the failure comes after the columns are added. Only the "Deutschland" branch
    ''' turns automatic column sizing back on at the end.
    ''' </summary>
    Private Sub AuftragAuslesen(ByVal Auftrag As AuftragAuflistung)
        Dim sProduct As IEnumerable(Of XElement)
        Try
            Me.DataGridViewPositionen.Rows.Clear()
            ' The widths are fitted to the rows again below; while the columns are added, Mono cannot fit them.
            Me.DataGridViewPositionen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Me.DataGridViewPositionen.Columns.Clear()
            ' Only "Deutschland" gets the six-column layout. "DeutschlandIntern" and every other
            ' value use the three-column layout in Case Else.
            Select Case LaenderModul.LaenderKennzeichen
                Case "Deutschland"
                    Me.DataGridViewPositionen.Columns.Add("menge", lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge)
                    Me.DataGridViewPositionen.Columns.Add("bezeichung", lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung)
                    Me.DataGridViewPositionen.Columns.Add("artikelnummer", lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer)
                    Me.DataGridViewPositionen.Columns.Add("ean", "EAN")
                    Me.DataGridViewPositionen.Columns.Add("liefartnr", "Lief.Art.Nr.")
                    Me.DataGridViewPositionen.Columns.Add("bemerkung", "Bemerkung")
                    ' Description and remark can be long, so these two columns wrap text instead
                    ' of cutting it.
                    Me.DataGridViewPositionen.Columns("bezeichung").DefaultCellStyle.WrapMode = DataGridViewTriState.True
                    Me.DataGridViewPositionen.Columns("bemerkung").DefaultCellStyle.WrapMode = DataGridViewTriState.True

                    ' Only article elements under root/articles are read. The header fields are
                    ' not used here.
                    sProduct = From Product In XDocument.Load(Auftrag.Dateipfad).Elements("root").Elements("articles").Elements("article") _
                               Let xe = Product _
                               Select xe

                    Dim Position_description As String = String.Empty
                    Dim Position_belsaroItemNumber As String = String.Empty
                    Dim Position_orderQuantity As String = String.Empty
                    Dim Position_quantitySupplied As String = String.Empty
                    Dim Position_finished As String = String.Empty
                    Dim Position_gtin As String = String.Empty
                    Dim Position_distributorArticle As String = String.Empty
                    Dim Position_articleOrderInfo As String = String.Empty
                    ' The values are reset for each article, so a missing element gives an empty
                    ' cell rather than the value from the previous article.
                    For Each XmlPositionen In sProduct
                        Position_description = String.Empty
                        Position_articleOrderInfo = String.Empty
                        Position_belsaroItemNumber = String.Empty
                        Position_orderQuantity = String.Empty
                        Position_quantitySupplied = String.Empty
                        Position_finished = String.Empty
                        Position_gtin = String.Empty
                        Position_distributorArticle = String.Empty
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("description") _
                         Let xxa = orderPosition _
                         Select xxa
                            Position_description = element.Value
                        Next
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("belsaroItemNumber") _
                                   Let xxa = orderPosition _
                                   Select xxa
                            ' All spaces are removed from the item number, so "12 34 5" becomes
                            ' "12345".
                            Position_belsaroItemNumber = Replace(element.Value, " ", "")
                        Next
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("orderQuantity") _
                                Let xxa = orderPosition _
                                Select xxa
                            Position_orderQuantity = element.Value
                        Next
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("quantitySupplied") _
                               Let xxa = orderPosition _
                               Select xxa
                            Position_quantitySupplied = element.Value
                        Next
                        ' The value is compared case-insensitively with "true", so "TRUE" or
                        ' "true" gives "True", while any other value, including "1" or an empty
                        ' string, gives "False".
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("finished") _
                               Let xxa = orderPosition _
                               Select xxa
                            If element.Value.ToUpper = "true".ToUpper Then
                                Position_finished = "True"
                            Else
                                Position_finished = "False"
                            End If
                        Next

                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("gtin") _
                               Let xxa = orderPosition _
                               Select xxa
                            Position_gtin = element.Value
                        Next
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("distributorArticle") _
                               Let xxa = orderPosition _
                               Select xxa
                            Position_distributorArticle = element.Value
                        Next
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("articleOrderInfo") _
                              Let xxa = orderPosition _
                              Select xxa
                            Position_articleOrderInfo = element.Value
                        Next
                        ' The argument order matches the column order. ToolStripButton1 relies on
                        ' cell 0 holding the quantity, cell 1 the description and cell 2 the item
                        ' number.
                        Me.DataGridViewPositionen.Rows.Add(Position_orderQuantity, Position_description, Position_belsaroItemNumber, Position_gtin, Position_distributorArticle, Position_articleOrderInfo)
                    Next
                    ' Sizing is switched on only after all rows are added, so the widths fit the
                    ' full content.
                    Me.DataGridViewPositionen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                ' Three columns: quantity, description and item number, in the same cell positions
                ' that the import button reads.
                Case Else
                    Me.DataGridViewPositionen.Columns.Add("menge", lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge)
                    Me.DataGridViewPositionen.Columns.Add("bezeichung", lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung)
                    Me.DataGridViewPositionen.Columns.Add("artikelnummer", lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer)


                    sProduct = From Product In XDocument.Load(Auftrag.Dateipfad).Elements("root").Elements("articles").Elements("article") _
                               Let xe = Product _
                               Select xe

                    Dim Position_description As String = String.Empty
                    Dim Position_belsaroItemNumber As String = String.Empty
                    Dim Position_orderQuantity As String = String.Empty
                    Dim Position_quantitySupplied As String = String.Empty
                    Dim Position_finished As String = String.Empty
                    Dim Position_gtin As String = String.Empty
                    Dim Position_distributorArticle As String = String.Empty
                    Dim Position_articleOrderInfo As String = String.Empty
                    For Each XmlPositionen In sProduct
                        Position_description = String.Empty
                        Position_belsaroItemNumber = String.Empty
                        Position_orderQuantity = String.Empty
                        Position_quantitySupplied = String.Empty
                        Position_finished = String.Empty
                        Position_gtin = String.Empty
                        Position_distributorArticle = String.Empty
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("description") _
                         Let xxa = orderPosition _
                         Select xxa
                            Position_description = element.Value
                        Next
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("belsaroItemNumber") _
                                   Let xxa = orderPosition _
                                   Select xxa
                            Position_belsaroItemNumber = Replace(element.Value, " ", "")
                        Next
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("orderQuantity") _
                                Let xxa = orderPosition _
                                Select xxa
                            Position_orderQuantity = element.Value
                        Next
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("quantitySupplied") _
                               Let xxa = orderPosition _
                               Select xxa
                            Position_quantitySupplied = element.Value
                        Next
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("finished") _
                               Let xxa = orderPosition _
                               Select xxa
                            If element.Value.ToUpper = "true".ToUpper Then
                                Position_finished = "True"
                            Else
                                Position_finished = "False"
                            End If
                        Next

                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("gtin") _
                               Let xxa = orderPosition _
                               Select xxa
                            Position_gtin = element.Value
                        Next
                        For Each element As XElement In From orderPosition In XmlPositionen.Elements("distributorArticle") _
                               Let xxa = orderPosition _
                               Select xxa
                            Position_distributorArticle = element.Value
                        Next

                        ' Only the first three values go into the grid, matching the three columns
                        ' of this branch.
                        Me.DataGridViewPositionen.Rows.Add(Position_orderQuantity, Position_description, Position_belsaroItemNumber)
                    Next
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies each position row of the grid into Startform.DsLorvinixDB1.Auftragspositionen, then
    ''' saves through OrderFunktionen and closes the form if at least one row was added. A single
    ''' new Artikel is shared by all rows, and its property values fill the unit, limit, storage,
    ''' flag, category and group fields of every row.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim Tmp_ImportiertEtwas As Boolean = False
        Dim tmpArtikel As New Artikel

        Try
            For i As Integer = 0 To (Me.DataGridViewPositionen.Rows.Count - 1)
                ' Cells 0 to 2 are read below, so rows are only imported when the grid has at
                ' least three columns, and the empty new row at the end is skipped.
                If Me.DataGridViewPositionen.Columns.Count >= 3 AndAlso Not Me.DataGridViewPositionen.Rows(i).IsNewRow Then
                    ' The quantity defaults to 0. Cell 0 becomes a Double only when IsNumeric
                    ' accepts it, so "3" gives 3.0, while an empty cell or "abc" gives 0. Both
                    ' calls use the current culture, so under a German culture "1,5" gives 1.5.
                    Dim tmpMenge As Double = 0
                    If IsNumeric(Me.DataGridViewPositionen.Rows(i).Cells(0).Value) Then
                        tmpMenge = CDbl(Me.DataGridViewPositionen.Rows(i).Cells(0).Value)
                    End If
                    ' The item number from cell 2 goes in first and the description from cell 1
                    ' goes in fifth, followed by tmpMenge. All other text fields are empty
                    ' strings.
                    Startform.DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(CStr(Me.DataGridViewPositionen.Rows(i).Cells(2).Value), "", "", "", CStr(Me.DataGridViewPositionen.Rows(i).Cells(1).Value), tmpMenge, "", "", "", "", "", "", CStr(tmpArtikel.VPE), tmpArtikel.Mengeneinheit, "", "", "", tmpArtikel.Min, tmpArtikel.Max, tmpArtikel.Richtmenge, tmpArtikel.Lagerort, tmpArtikel.Artikelkennzeichen, tmpArtikel.Artikelauftragsart, "", tmpArtikel.Lieferantenartikelnummer2, tmpArtikel.Kategorie, tmpArtikel.Produktgruppe, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
                    Tmp_ImportiertEtwas = True
                End If
            Next
        Catch ex As Exception
        Finally
            ' Runs whether or not a row was added and whether or not an exception occurred. Rows
            ' added before an exception stay in the table, and their flag still closes the form.
            OrderFunktionen.letzteOffeneBestellungSpeichern()
            If Tmp_ImportiertEtwas = True Then
                Me.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the file of the selected order from disk without asking for confirmation. The type
    ''' check keeps the cast from failing. An error such as a locked file is swallowed, and the list
    ''' is still rebuilt.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            If ListViewBestellAuswahl.SelectedItems.Count > 0 AndAlso TypeOf ListViewBestellAuswahl.SelectedItems(0).Tag Is AuftragAuflistung Then
                Dim Ausgewaehlt_Auftrag As AuftragAuflistung = DirectCast(ListViewBestellAuswahl.SelectedItems(0).Tag, AuftragAuflistung)
                File.Delete(Ausgewaehlt_Auftrag.Dateipfad)
            End If
        Catch ex As Exception
        End Try
        ' Reads the folder again, so a deleted file disappears from the list and a file that could
        ' not be deleted stays in it.
        BestellungenAuflisten()
    End Sub
End Class
