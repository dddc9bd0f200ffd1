Imports System.Xml
Imports System.Xml.Linq


''' <summary>
''' Die Klasse hält sich bereit alle Aufträge anzuzeigen welchen der 
''' jenige bereit erteilt hat. Hier hat der Kunde die möglichkeit einen Auftrag ein 
''' zu sehen als auch in den Sammelkorb zu legen.
''' Es handelt sich hier um die History-Ansicht
''' </summary>
Public Class BestellungenAnzeigen

#Region "Globale Variablen"

    'Move Form
    Protected StartLocation As Point
    ''' <summary>
    ''' Both tool strips share these two fields. The form has no border, so dragging a strip is the
    ''' only way to move it.
    ''' </summary>
    Protected StartDragLocation As Point

#End Region

#Region "Sprachunterstützung"

    ''' <summary>
    ''' Sprachunterstützung. Weisst allen einstellbaren Elementen der Form die entsprechende Textpassage zu.
    ''' </summary>
    ''' <remarks>
    ''' Die einzelnen Textpassagen stehen als Variablen im languageModule zur Verfügung. Hier werden nur noch die entsprechenden Variablen an die Elemente zugewiesen
    ''' </remarks>
    Private Sub spracheLaden()
        'Labels
        Label1.Text = lang_UebermittelteAuftraegeAnzeigenForm_label_name_auftraege
        Label2.Text = lang_UebermittelteAuftraegeAnzeigenForm_label_name_position
        'ButtonText
        ToolStripButton1.Text = lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragInSammelkorbLaden
        ToolStripButton2.Text = lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragAusListeLoeschen
    End Sub

#End Region

#Region "Formularfunktionen und Elementfunktionen"


    ''' <summary>
    ''' Verantwortlich für die Initialisierung der Sprache, sowie 
    ''' alle Bestellungen auflisten.
    ''' </summary>
    ''' <remarks>
    ''' Beim Laden des Formularse, wird diese Sub ausgeführt. Es holt sich die Sprache
    ''' als auch die Bestellungen die tätigte Bestellung auf.
    ''' </remarks>
    Private Sub BestellungenAnzeigen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        spracheLaden()
        ' The list is read from disk each time the form loads, so new history files appear on the
        ' next opening.
        BestellungenAuflisten()
    End Sub

    ''' <summary>
    ''' Listet alle abgeschickte Trades aus dem History-Ordner auf
    ''' </summary>
    ''' <remarks>
    ''' Es sammelt alle Trades aus dem History-Ordner, anschliessend listet sie auf
    ''' </remarks>
    Private Sub BestellungenAuflisten()
        Dim ListBestellungen As List(Of AuftragAuflistung) = BestellungenEinlesen() 'Alle Bestellungen aus dem Ordner werden in diese Liste eingetragen
        'Alle alten Datensätze löschen
        ListViewBestellAuswahl.View = View.Details
        ' The columns are rebuilt on every call, because the list is refreshed again after a
        ' delete. Without Clear the columns would pile up.
        ListViewBestellAuswahl.Columns.Clear()
        'Pass die Information entsprechend der Landeskennung an
        Select Case LaenderModul.LaenderKennzeichen
            Case "DeutschlandIntern"
                'Spaltennamen zuweisen
                ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission, 160, HorizontalAlignment.Left)
                ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum, 140, HorizontalAlignment.Left)
                ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information, 280, HorizontalAlignment.Left)
                ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen, 100, HorizontalAlignment.Right)
                ' The widths sum to 820 (160+140+280+100+140) inside the 850 wide form.
                ListViewBestellAuswahl.Columns.Add("Auftragsnummer", 140, HorizontalAlignment.Right)
            Case Else
                'Spaltennamen zuweisen
                ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission, 160, HorizontalAlignment.Left)
                ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum, 140, HorizontalAlignment.Left)
                ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information, 355, HorizontalAlignment.Left)
                ListViewBestellAuswahl.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen, 100, HorizontalAlignment.Right)
                ' This placeholder keeps five columns, so the order number subitem still has a
                ' slot. At width 1 it is practically hidden. Here the widths sum to 756
                ' (160+140+355+100+1).
                ListViewBestellAuswahl.Columns.Add("", 1, HorizontalAlignment.Right)
        End Select
        'Bestellungen anzeigen
        ListViewBestellAuswahl.Items.Clear()
        For i As Integer = 0 To ListBestellungen.Count - 1
            Dim itm As ListViewItem
            ' The designer sets Sorting to Ascending, so rows are ordered by Kommission text, not
            ' by file order. The row index therefore does not match ListBestellungen.
            itm = ListViewBestellAuswahl.Items.Add(ListBestellungen(i).kommission)
            ' Selection and delete read the file path from this Tag, not from the row index.
            itm.Tag = ListBestellungen(i)
            itm.SubItems.Add(ListBestellungen(i).creationDate)
            itm.SubItems.Add(ListBestellungen(i).info1)
            ' The count comes from the header value, not from counting the article elements.
            itm.SubItems.Add(ListBestellungen(i).quantityPositions)
            itm.SubItems.Add(ListBestellungen(i).Auftragsnummer)
        Next
    End Sub

    ''' <summary>
    ''' Holle alle Informationen von den entsprechenden Bestellungen und lade sie in die 
    ''' Liste für die Auflistung
    ''' </summary>
    ''' <remarks>
    ''' Holt alle noetigen XML-Informationen von der Bestellung und gibt sie zurück
    ''' </remarks>
    Private Function BestellungenEinlesen() As List(Of AuftragAuflistung)
        Dim ListBestellungen As New List(Of AuftragAuflistung) 'Liste wird erzeugt in welche alle Bestellungen hereingelesen werden und anschliessend in die Auflistung glangen
        'Alle Dateien aus dem Pfad list holen
        Try
            ' Only one backslash is inserted, after OrdnerStamm. The three other setting values
            ' are joined directly, so each must carry its own separators.
            Dim di As New IO.DirectoryInfo(My.Settings.OrdnerStamm & "\" & common.BELSAROKundennummer & My.Settings.OrdnerBestellungenStamm & My.Settings.OrdnerBestellungenHistory) 'Pfad festlegen
            Dim dis As IO.FileInfo() = Nothing
            ' If the folder is missing, the list stays empty and no error is raised.
            If di.Exists Then
                dis = di.GetFiles()
                For Each File As IO.FileInfo In dis
                    Try
                    'Temporaere Werte festlegen
                    Dim newKommission As String = String.Empty
                    Dim newDate As String = String.Empty
                    Dim newLocation As String = String.Empty
                    Dim newAdress As String = String.Empty
                    Dim newPartialShipmentAllowed As String = String.Empty
                    Dim newInfo1 As String = String.Empty
                    Dim newQuantityPositions As String = String.Empty
                    Dim newOrderNumber As String = String.Empty
                    'XML-File laden
                    Dim document = XDocument.Load(File.FullName)
                    'Alle noetigen Elemente abfragen
                    For Each Header In document.Elements("root").Elements("headerInformation").Select(Function(xt) xt)
                        ' If an element occurs more than once, the last value wins. The same holds
                        ' when the file has several headerInformation blocks.
                        For Each Kommission In Header.Elements("Kommission").Select(Function(xxa) xxa)
                            newKommission = Kommission.Value
                        Next
                        For Each creationDate In Header.Elements("creationDate").Select(Function(xxa) xxa)
                            newDate = creationDate.Value
                        Next
                        For Each location As XElement In Header.Elements("location").Select(Function(xxa) xxa)
                            newLocation = location.Value
                        Next
                        For Each adress In Header.Elements("adress").Select(Function(xxa) xxa)
                            newAdress = adress.Value
                        Next
                        For Each partialShipmentAllowed In Header.Elements("partialShipmentAllowed").Select(Function(xxa) xxa)
                            newPartialShipmentAllowed = partialShipmentAllowed.Value
                        Next
                        For Each info1 In Header.Elements("info1").Select(Function(xxa) xxa)
                            newInfo1 = info1.Value
                        Next
                        For Each quantityPositions In Header.Elements("quantityPositions").Select(Function(xxa) xxa)
                            newQuantityPositions = quantityPositions.Value
                        Next
                        For Each orderNumber In Header.Elements("orderNumber").Select(Function(xxa) xxa)
                            newOrderNumber = orderNumber.Value
                        Next
                    Next
                    'Nur dann hinzufügen wenn etwas drin steht
                    If newKommission <> String.Empty Then
                        ' Files whose header has no Kommission, or an empty one, are skipped and
                        ' never listed. The status is always stored as "Bestellt".
                        ListBestellungen.Add(New AuftragAuflistung(newKommission, newDate, newLocation, newAdress, newPartialShipmentAllowed, newInfo1, newQuantityPositions, File.FullName, newOrderNumber, "Bestellt", ""))
                    End If
                    Catch exDatei As Exception
                    End Try
                Next
            End If
            Return ListBestellungen
        Catch ex As Exception
            ' An unreadable or malformed file is skipped. Any other error discards the orders
            ' already read as well, and the window shows an empty list.
            ListBestellungen.Clear()
            Return ListBestellungen
        End Try
    End Function

    ''' <summary>
    ''' Merkt sich die Startposition zum Verschieben der Form
    ''' </summary>
    Private Sub ToolStrip1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            StartLocation = Me.Location
            ' The start point is stored in screen coordinates. The strip moves with the form, so
            ' client coordinates would drift during the drag.
            StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Verschiebt die Form mit der Maus
    ''' </summary>
    Private Sub ToolStrip1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim p As Point = New Point(e.X, e.Y)
            p = Me.PointToScreen(p)
            ' New position = start location + mouse movement on screen. Example: form at
            ' (100,100), pressed at (150,110), mouse now at (170,140), so the form moves to
            ' (120,130).
            Me.Location = New Point(StartLocation.X + (p.X - StartDragLocation.X), _
                                    StartLocation.Y + (p.Y - StartDragLocation.Y))
        End If
    End Sub

    ''' <summary>
    ''' Merkt sich die Startposition zum Verschieben der Form
    ''' </summary>
    Private Sub ToolStrip2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDown
        ' This does the same for the lower strip and writes the same shared fields. A drag works
        ' from either strip.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            StartLocation = Me.Location
            StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Verschiebt die Form mit der Maus
    ''' </summary>
    Private Sub ToolStrip2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim p As Point = New Point(e.X, e.Y)
            p = Me.PointToScreen(p)
            ' This uses the same calculation as the upper strip, so both strips move the form
            ' identically.
            Me.Location = New Point(StartLocation.X + (p.X - StartDragLocation.X), _
                                    StartLocation.Y + (p.Y - StartDragLocation.Y))
        End If
    End Sub

    ''' <summary>
    ''' Schliessen der Form
    ''' </summary>
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lade entsprechender Trade aus der Liste aus
    ''' </summary>
    Private Sub ListViewBestellAuswahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewBestellAuswahl.SelectedIndexChanged
        Try
            If ListViewBestellAuswahl.SelectedItems.Count > 0 Then
                ' MultiSelect is off, so item 0 is the only selection. When the selection is
                ' cleared, Count is 0 and the position list keeps the last order's lines.
                AuftragAuslesen(CType(ListViewBestellAuswahl.SelectedItems(0).Tag, AuftragAuflistung))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Liest den entsprechenden Auftrag aus dem Ordner
    ''' </summary>
    ''' <param name="Auftrag">Der anzuzeigende Auftrag</param>
    ''' <remarks>
    ''' Zeigt alle Artikel in der ListViewArtikelpositionen an
    ''' </remarks>
    Private Sub AuftragAuslesen(ByVal Auftrag As AuftragAuflistung)
        Try
            ListViewArtikelpositionen.View = View.Details
            ' The columns are cleared before adding, or every selection would add three more.
            ListViewArtikelpositionen.Columns.Clear()
            ListViewArtikelpositionen.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung, 340, HorizontalAlignment.Left)
            ListViewArtikelpositionen.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer, 120, HorizontalAlignment.Left)
            ListViewArtikelpositionen.Columns.Add(lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge, 100, HorizontalAlignment.Left)
            ' Lines are cleared before the file is loaded. If loading then fails, the error is
            ' swallowed and the list stays empty.
            ListViewArtikelpositionen.Items.Clear()
            'XML-File laden
            Dim document = XDocument.Load(Auftrag.Dateipfad)
            Dim query = From xt In document.Elements("root").Elements("articles").Elements("article")
            Dim newDescription As String = String.Empty
            Dim newBelsaroItemNumber As String = String.Empty
            Dim newOrderQuantity As String = String.Empty
            For Each x1 In query
                ' The values are reset for each article, so a missing element does not inherit the
                ' previous article's value.
                newDescription = String.Empty
                newBelsaroItemNumber = String.Empty
                newOrderQuantity = String.Empty
                For Each description In x1.Elements("description").Select(Function(xxa) xxa)
                    newDescription = description.Value
                Next
                For Each belsaroItemNumber In x1.Elements("belsaroItemNumber").Select(Function(xxa) xxa)
                    ' All spaces are removed from the item number, e.g. "AB 12 3" becomes "AB123".
                    newBelsaroItemNumber = Replace(belsaroItemNumber.Value, " ", "")
                Next
                For Each orderQuantity In x1.Elements("orderQuantity").Select(Function(xxa) xxa)
                    newOrderQuantity = orderQuantity.Value
                Next
                Dim itm As ListViewItem = ListViewArtikelpositionen.Items.Add(newDescription)
                itm.SubItems.Add(newBelsaroItemNumber)
                itm.SubItems.Add(newOrderQuantity)
                ' The shown quantity keeps the raw text, because the subitem was added above. The
                ' Artikel gets 1 whenever the text is not numeric, e.g. "" or "abc".
                If Not IsNumeric(newOrderQuantity) Then : newOrderQuantity = 1 : End If
                itm.Tag = New Artikel(newBelsaroItemNumber, newDescription, "", "", "", Nothing, CDbl(newOrderQuantity))
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lädt den entsprechenden Auftrag in in den Sammelkorb in der BestellMaske
    ''' </summary>
    ''' <remarks>
    ''' Bei Angewandter Funktion, werden alle Artikel zum Auftrag in die Liste des 
    ''' Sammelkorbes vom Hauptformular eingetragen
    ''' </remarks>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' This stays False unless at least one line was added. The window then stays open.
        Dim StatusTabWechseln As Boolean = False
        Try
            ' Only the lines currently shown in the position list are loaded. That is the order
            ' last read by AuftragAuslesen.
            For i As Integer = 0 To ListViewArtikelpositionen.Items.Count - 1
                If TypeOf (ListViewArtikelpositionen.Items(i).Tag) Is Artikel Then
                    Dim n_Artikel As Artikel = DirectCast(ListViewArtikelpositionen.Items(i).Tag, Artikel)
                    Startform.DsLorvinixDB1.Auftragspositionen.AddAuftragspositionenRow(n_Artikel.BELSAROArtikelnummer, _
                                                                                     n_Artikel.Lieferantenartikelnummer, _
                                                                                     n_Artikel.EAN, _
                                                                                     n_Artikel.ID, _
                                                                                     n_Artikel.Bezeichnung, _
                                                                                     n_Artikel.Menge, _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     n_Artikel.VPE, _
                                                                                     n_Artikel.Mengeneinheit, _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     n_Artikel.Min, _
                                                                                     n_Artikel.Max, _
                                                                                     n_Artikel.Richtmenge, _
                                                                                     n_Artikel.Lagerort, _
                                                                                     n_Artikel.Artikelkennzeichen, _
                                                                                     n_Artikel.Artikelauftragsart, _
                                                                                     "", _
                                                                                     n_Artikel.Lieferantenartikelnummer2, _
                                                                                     n_Artikel.Kategorie, _
                                                                                     n_Artikel.Produktgruppe, _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "", _
                                                                                     "")
                    'Wenn dies ausgeführt wird, kann man davon ausgehen, dass der Vorgang stattgefunden hat.
                    'Tabindex wird nach Beendigung gewechselt
                    StatusTabWechseln = True
                End If
            Next
        Catch
        Finally
            'Bestellung abspeichern
            OrderFunktionen.letzteOffeneBestellungSpeichern()
            ' The basket is saved in Finally even when nothing was added or the loop failed
            ' midway. Rows added before an exception remain in Auftragspositionen.
            If StatusTabWechseln Then
                Me.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Löschen der Bestellung
    ''' </summary>
    ''' <remarks>
    ''' Löscht den Auftrag aus dem OrderManagement-Ordner
    ''' </remarks>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            ' The type check skips rows whose Tag is not an AuftragAuflistung, so nothing is
            ' deleted for them.
            If ListViewBestellAuswahl.SelectedItems.Count > 0 Then
                If TypeOf (ListViewBestellAuswahl.SelectedItems(0).Tag) Is AuftragAuflistung Then
                    ' This removes the file from disk, and nothing here can restore it. A failed
                    ' delete is swallowed. The list is reloaded anyway, so the order shows again.
                    IO.File.Delete(CType(ListViewBestellAuswahl.SelectedItems(0).Tag, AuftragAuflistung).Dateipfad)
                End If
            End If
        Catch
        End Try
        'Auftragsliste neu laden
        BestellungenAuflisten()
    End Sub

#End Region


End Class
