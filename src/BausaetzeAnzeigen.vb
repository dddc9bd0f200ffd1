''' <summary>
''' Shows the kit files stored on disk, lets the user browse the groups and articles of a chosen
''' file, and passes chosen articles to Startform as order positions. On load, the form lists the
''' kit folder and compares it with the service's list to decide whether the refresh button is
''' enabled. Selecting a file gives its path to gruppenModul, which then supplies the root groups,
''' subgroups, articles, metadata and images shown in the tree and list views. Refreshing empties
''' the kit folder and downloads the kits again, either by file name from the web service or by URL,
''' depending on LaenderModul.LaenderKennzeichen, and then lists the folder anew. Articles are added
''' one at a time by double-click or as all checked rows at once, and both paths save the open order
''' afterwards.
''' </summary>
Public Class BausaetzeAnzeigen
    ''' <summary>
    ''' Fills the kit file list from the customer's kit folder. The list is cleared only when the
    ''' folder exists, so if the folder is missing the previous entries stay on screen.
    ''' </summary>
    Private Sub BausatzdateienLaden()
        Dim direct As New IO.DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBausaetze)
        If direct.Exists Then
            Dim dateilisten As IEnumerable(Of IO.FileInfo) = From fil As IO.FileInfo In direct.GetFiles() Select fil
            ListViewBausatzdateien.Items.Clear()
            For Each file As IO.FileInfo In dateilisten
                ' The display text is the name with the extension text replaced by nothing, so
                ' "a.xml" becomes "a". The Tag keeps the full path, which the SelectedIndexChanged
                ' handler passes to gruppenModul.XMLDateiLaden.
                ListViewBausatzdateien.Items.Add(Replace(file.Name, file.Extension, "")).Tag = file.FullName
            Next
        End If
    End Sub

    Private Sub spracheLaden()
        Me.Text = lang_bausatzfinderForm_label_name_lorvinixBausatzfinder
        Me.Label2.Text = lang_bausatzfinderForm_label_name_bausatzdateien
        Me.Label1.Text = lang_bausatzfinderForm_label_name_artikelgruppen
        Me.Label3.Text = lang_bausatzfinderForm_label_name_artikel
        Me.Label4.Text = lang_bausatzfinderForm_label_name_metadaten
        Me.ToolStripButtonBausaetzeAktualisieren.Text = lang_bausatzfinderForm_button_name_bausaetzeAktualisieren
        Me.ButtonSammelkorbUebernehmen.Text = lang_bausatzfinderForm_button_name_alleAusgewaehltenArtikelInDenSammelkorbUebernehmen
    End Sub

    Private Sub BausaetzeAnzeigen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The wait cursor covers the file listing and the service query below, which blocks the UI
        ' thread until it returns or fails.
        Me.Cursor = Cursors.WaitCursor

        ' The refresh button stays disabled unless the comparison below finds a difference between
        ' the local and online kits.
        ToolStripButtonBausaetzeAktualisieren.Enabled = False
        Me.spracheLaden()
        ' Columns must exist before BausatzdateienLaden adds items to the file list.
        ListViewEinstellungen()

        BausatzdateienLaden()
        ' The local list is built from file names and the online list from the service. If the
        ' online query fails, its list is Nothing and no comparison is made.
        Dim onlineBausaetze As List(Of Bausatzkontrolle) = AlleVorhandeneOnlineBausaetzeAuflisten()
        If onlineBausaetze IsNot Nothing AndAlso BausaetzePruefenObEsNeueGibt(AlleVorhandeneBausaetzeAuflisten, onlineBausaetze) Then
            MsgBox(lang_bausaetze_msgbox_es_gibt_neue_Bausaetze)
            ToolStripButtonBausaetzeAktualisieren.Enabled = True
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the columns of the three list views. Every item is cleared too, so this must run
    ''' before any list is filled.
    ''' </summary>
    Private Sub ListViewEinstellungen()
        With Me.ListViewBausatzdateien
            .Columns.Clear()
            .Items.Clear()
            .Columns.Add(lang_bausatzfinderForm_datagrid_column_name_verfuegbareBausatzdateien, 260, HorizontalAlignment.Left)
        End With
        With Me.ListViewBausatzArtikel
            .Columns.Clear()
            .Items.Clear()
            ' The column order fixes the subitem indices that the double-click and
            ' collection-basket handlers read: 0 is the supplier article number, 1 the name, 2 the
            ' quantity and 3 the producer article number.
            .Columns.Add(lang_bausatzfinderForm_datagrid_column_name_artikelnummer, 85, HorizontalAlignment.Left)
            .Columns.Add(lang_bausatzfinderForm_datagrid_column_name_bezeichung, 245, HorizontalAlignment.Left)
            ' The quantity column is right-aligned because it holds numbers, which the add
            ' handlers check with IsNumeric.
            .Columns.Add(lang_bausatzfinderForm_datagrid_column_name_menge, 60, HorizontalAlignment.Right)
            .Columns.Add(lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer, 135, HorizontalAlignment.Left)
        End With
        With Me.ListViewMetaDaten
            .Columns.Clear()
            .Items.Clear()
            .Columns.Add(lang_bausatzfinderForm_datagrid_column_name_bezeichungMetaDaten, 150, HorizontalAlignment.Left)
            .Columns.Add(lang_bausatzfinderForm_datagrid_column_name_wertMetaDaten, 250, HorizontalAlignment.Left)

        End With

    End Sub
    ''' <summary>
    ''' Public so code outside this form can refresh the metadata view. It first has metadatenModule
    ''' load the records for RefId into its shared geladeneMetadaten list, then shows that list.
    ''' </summary>
    Public Sub MetaDatenAktualisieren(ByVal RefId As String)
        metadatenModule.MetaVonIDLaden(RefId)
        With Me.ListViewMetaDaten
            .Items.Clear()
            For Each MetaDatensatz As metadaten In metadatenModule.geladeneMetadaten
                With .Items.Add(MetaDatensatz.MetaDataBezeichnung)
                    .SubItems.Add(MetaDatensatz.MetaDataValue)
                    ' The whole record is kept in the Tag so later code can reach it from the list
                    ' item.
                    .Tag = MetaDatensatz
                End With
            Next
        End With
    End Sub

    ''' <summary>
    ''' Shows the top-level groups of the file that gruppenModul currently has loaded, so it must
    ''' run after XMLDateiLaden. Every node's Tag holds its gruppe, and the click handler reads that
    ''' Tag to load children.
    ''' </summary>
    Private Sub XMLRootStammLaden()
        With Me.TreeViewArtikelGruppen
            .Nodes.Clear()
            Dim subnode As TreeNode
            Dim stammgruppen As List(Of gruppe) = gruppenModul.GetAllRootgruppen
            For lauf As Integer = 0 To stammgruppen.Count - 1
                subnode = New TreeNode(stammgruppen(lauf).GruppenName)
                subnode.Tag = stammgruppen(lauf)
                .Nodes.Add(subnode)
            Next
        End With
    End Sub

    Private Sub TreeViewArtikelGruppen_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeViewArtikelGruppen.NodeMouseClick
        ' Only the left mouse button loads anything; all other buttons are ignored.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                If TypeOf e.Node.Tag Is gruppe Then
                    ' The children are cleared before being rebuilt, so repeated clicks on the
                    ' same node replace its subgroups instead of adding them twice.
                    e.Node.Nodes.Clear()
                    Dim subnode As TreeNode
                    Dim gruppenliste As List(Of gruppe) = gruppenModul.GetAllUntergruppen(DirectCast(e.Node.Tag, gruppe).GruppenID)
                    For lauf As Integer = 0 To gruppenliste.Count - 1
                        subnode = New TreeNode(gruppenliste(lauf).GruppenName)
                        subnode.Tag = gruppenliste(lauf)
                        e.Node.Nodes.Add(subnode)
                    Next

                    ' The articles, metadata and group image are all loaded for the clicked
                    ' group's ID, so the three panes always show the same group.
                    ArtikelLadenZurGruppe(DirectCast(e.Node.Tag, gruppe).GruppenID)

                    Me.MetaDatenAktualisieren(DirectCast(e.Node.Tag, gruppe).GruppenID)
                    GruppenbildLaden(DirectCast(e.Node.Tag, gruppe).GruppenID)
                End If

            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Picks the article loader by the type of the loaded kit file: "2" and "3" use their own
    ''' readers, and any other value, including an empty one, uses the default reader. Each loader
    ''' returns a list of BausatzArtikel that is shown the same way.
    ''' </summary>
    Private Sub ArtikelLadenZurGruppe(ByVal GruppenId As String)
        Dim BausatzdateiTyp As String = gruppenModul.getBausatzDateiType

        Dim MeineBausatzArtikel As List(Of BausatzArtikel)
        Select Case BausatzdateiTyp
            Case "2"
                MeineBausatzArtikel = ArtikelModul.GetAllArtikelVonGruppeNeu(GruppenId)
            Case "3"
                MeineBausatzArtikel = ArtikelModul.getArtikelBmeCatFromGroupId(GruppenId)
            Case Else
                MeineBausatzArtikel = ArtikelModul.GetAllArtikelVonGruppe(GruppenId)
        End Select

        With Me.ListViewBausatzArtikel
            .Items.Clear()
            For lauf As Integer = 0 To MeineBausatzArtikel.Count - 1
                Dim neueverbindung As ListViewItem = .Items.Add(MeineBausatzArtikel(lauf).LieferantenArtikelnummer)
                neueverbindung.Tag = MeineBausatzArtikel(lauf)
                neueverbindung.SubItems.Add(MeineBausatzArtikel(lauf).Name)
                neueverbindung.SubItems.Add(MeineBausatzArtikel(lauf).Menge)
                neueverbindung.SubItems.Add(MeineBausatzArtikel(lauf).ProduzentenArtikelnummer)
                ' Every row starts checked, so the collection-basket button takes all of the
                ' group's articles unless the user unchecks some.
                neueverbindung.Checked = True
            Next
        End With
    End Sub

    ''' <summary>
    ''' The event also fires when the selection is removed. The count check skips that case, so the
    ''' tree keeps the last loaded file.
    ''' </summary>
    Private Sub ListViewBausatzdateien_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewBausatzdateien.SelectedIndexChanged
        If ListViewBausatzdateien.SelectedItems.Count > 0 Then
            gruppenModul.XMLDateiLaden(ListViewBausatzdateien.SelectedItems(0).Tag.ToString)
            Me.XMLRootStammLaden()

        End If
    End Sub

    Private Sub ListViewBausatzArtikel_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListViewBausatzArtikel.MouseDoubleClick
        Try
            With Me.ListViewBausatzArtikel.SelectedItems
                If .Count > 0 Then
                    ' A double-click adds the item only if its quantity column is numeric. All
                    ' exceptions are shown in a message box.
                    If .Item(0).SubItems.Count > 2 AndAlso IsNumeric(.Item(0).SubItems(2).Text) Then
                        ' The text of columns 0 to 3 is passed in display order, followed by eight
                        ' empty strings.
                        Startform.ArtikelPositionHinzufuegen(.Item(0).Text, .Item(0).SubItems(1).Text, .Item(0).SubItems(2).Text, .Item(0).SubItems(3).Text, "", "", "", "", "", "", "", "")
                        ' The open order is saved after each single addition.
                        letzteOffeneBestellungSpeichern()
                    End If
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ToolStripButtonBausaetzeAktualisieren_Click(sender As Object, e As EventArgs) Handles ToolStripButtonBausaetzeAktualisieren.Click
        aktualisieren()
    End Sub

    ''' <summary>
    ''' Chooses the download method by country code: "Griechenland" uses the URL-based download, and
    ''' the four German codes use the web service. For any other code nothing is downloaded, but the
    ''' local list is still reloaded from the folder.
    ''' </summary>
    Private Sub aktualisieren()
        Me.Cursor = Cursors.WaitCursor
        Select Case LaenderModul.LaenderKennzeichen
            Case "Deutschland"
                Me.BausaetzeOnlineLaden()
            Case "DeutschlandThemenShopMontage"
                Me.BausaetzeOnlineLaden()
            Case "Griechenland"
                Me.BausaetzeOnlineLadenGriechenland()
            Case "DeutschlandIntern"
                Me.BausaetzeOnlineLaden()
            Case "DeutschlandInternNeu2014"
                Me.BausaetzeOnlineLaden()
        End Select
        ' Reloading after the download shows the kits that are now on disk, whether the download
        ' succeeded or not.
        Me.BausatzdateienLaden()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Downloads the customer's public and private kits from the web service into the kit folder,
    ''' replacing the folder's contents. The steps are: create the folder, set up the proxy, fetch
    ''' the public list, empty the folder, write the public kits, then fetch and write the private
    ''' kits.
    ''' </summary>
    Private Sub BausaetzeOnlineLaden()
        Try
            Dim BausatzDirectory As New IO.DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBausaetze)
            If Not BausatzDirectory.Exists Then
                BausatzDirectory.Create()
            End If

            If BausatzDirectory.Exists Then


                'online laden
                Dim BausatzWebservice As New ws_logs_Bausaetze.bausaetze
                Try
                    ' The proxy is set only when proxy use is enabled. Otherwise the service
                    ' object keeps its default proxy.
                    If My.Settings.ProxyBetriebAn Then
                        Dim Standardproxy As System.Net.IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Standardproxy = System.Net.WebRequest.DefaultWebProxy
                        Else
                            Standardproxy = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                Dim entschlüsseltesPasswortString As String = String.Empty
                                Try
                                    Dim pwCrypt As New passwordcrypt("YOUR_CRYPT_KEY")
                                    ' If the stored password cannot be decrypted, an empty
                                    ' password is used instead of stopping the download.
                                    entschlüsseltesPasswortString = pwCrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    entschlüsseltesPasswortString = String.Empty
                                End Try
                                ' A domain is passed only when one is set; otherwise the
                                ' two-argument credential is used.
                                If My.Settings.ProxyDomaen <> "" Then
                                    Standardproxy.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, entschlüsseltesPasswortString, My.Settings.ProxyDomaen)
                                Else
                                    Standardproxy.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, entschlüsseltesPasswortString)
                                End If
                            End If
                        End If
                        ' Any exception while building the proxy is swallowed, and the service is
                        ' then called with whatever proxy had been set before the exception.
                        BausatzWebservice.Proxy = Standardproxy
                    End If
                Catch
                End Try

                ' The reply is split on "|". Item 0 is stored in basispub and every later item is
                ' a kit file name, so "x|a.xml|b.xml" yields the names a.xml and b.xml.
                Dim publichausatz() As String = Split(BausatzWebservice.GetPublicCustomerBausaetze("YOUR_SERVICE_KEY", BELSAROKundennummer), "|")

                'Ordner leeren
                Try
                    ' The folder is emptied only after the service has returned the public list,
                    ' so a failed service call leaves the local kits in place. If one delete
                    ' throws, the remaining files stay and are overwritten only by a download with
                    ' the same name.
                    For Each files As IO.FileInfo In BausatzDirectory.GetFiles()
                        files.Delete()
                    Next
                Catch

                End Try

                Dim basispub As String = String.Empty
                Dim liste As New List(Of String)

                ' With fewer than two parts, for example an empty reply, the list stays empty and
                ' no public kit is written.
                If publichausatz.Length >= 2 Then
                    basispub = publichausatz(0)
                    For lauf As Integer = 1 To publichausatz.Length - 1
                        liste.Add(publichausatz(lauf))
                    Next
                End If

                ' An exception from one kit is reported after the public and private loops, and the
                ' kits after it are still written.
                Dim fehlerBausaetze As String = String.Empty
                'Public Bausätze laden
                For Each bausatz As String In liste
                    Try
                        ' A name that would resolve outside the kit folder gives Nothing and is
                        ' skipped without an error entry.
                        Dim zielPfad As String = BausatzPfadImOrdner(BausatzDirectory, bausatz)
                        If zielPfad Is Nothing Then Continue For
                        Dim inhalt As String = BausatzWebservice.GetPublicBausatzLaden(bausatz)
                        ' The False argument makes StreamWriter overwrite an existing file instead
                        ' of appending to it.
                        Using dateistream As New IO.StreamWriter(zielPfad, False)
                            dateistream.Write(inhalt)
                        End Using
                    Catch ex As Exception
                        fehlerBausaetze &= bausatz & ": " & ex.Message & vbCrLf
                    End Try
                Next


                ' Privatebausätze laden
                Dim privatebausatz() As String = Split(BausatzWebservice.GetPrivateCustomerBausaetze("YOUR_SERVICE_KEY", BELSAROKundennummer), "|")
                Dim basispriv As String = String.Empty
                liste.Clear()
                If privatebausatz.Length >= 2 Then
                    basispriv = privatebausatz(0)
                    For lauf As Integer = 1 To privatebausatz.Length - 1
                        liste.Add(privatebausatz(lauf))
                    Next
                End If

                For Each bausatz As String In liste
                    Try
                        Dim zielPfad As String = BausatzPfadImOrdner(BausatzDirectory, bausatz)
                        If zielPfad Is Nothing Then Continue For
                        Dim inhalt As String = BausatzWebservice.GetPrivateBausatzLaden(bausatz)
                        Using dateistream As New IO.StreamWriter(zielPfad, False)
                            dateistream.Write(inhalt)
                        End Using
                    Catch ex As Exception
                        fehlerBausaetze &= bausatz & ": " & ex.Message & vbCrLf
                    End Try
                Next
                ' All per-kit errors are collected into one message, one line per kit name.
                If fehlerBausaetze <> String.Empty Then MsgBox(fehlerBausaetze)
            End If
        Catch ex As Exception
            ' An exception outside the per-kit blocks, such as from a list request, ends the
            ' method with a message; kits already written stay on disk.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' URL-based variant for the "griechenland" list: it fetches a list of kit names and downloads
    ''' each file from a base URL. Only public kits are fetched.
    ''' </summary>
    Private Sub BausaetzeOnlineLadenGriechenland()
        Try
            Dim BausatzDirectory As New IO.DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBausaetze)
            If Not BausatzDirectory.Exists Then
                BausatzDirectory.Create()
            End If

            If BausatzDirectory.Exists Then
                'online laden
                Dim BausatzWebservice As New ws_logs_Bausaetze.bausaetze
                Try
                    'Proxyeinstellungen
                    If My.Settings.ProxyBetriebAn Then
                        Dim Standardproxy As System.Net.IWebProxy
                        If My.Settings.ProxyStandardUebernehmen Then
                            Standardproxy = System.Net.WebRequest.DefaultWebProxy
                        Else
                            Standardproxy = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                            If My.Settings.ProxyBenutzerdatenAn Then
                                Dim entschlüsseltesPasswortString As String = String.Empty
                                Try
                                    Dim pwCrypt As New passwordcrypt("YOUR_CRYPT_KEY")
                                    entschlüsseltesPasswortString = pwCrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                                Catch ex As Exception
                                    entschlüsseltesPasswortString = String.Empty
                                End Try

                                If My.Settings.ProxyDomaen <> "" Then
                                    Standardproxy.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, entschlüsseltesPasswortString, My.Settings.ProxyDomaen)
                                Else
                                    Standardproxy.Credentials = New Net.NetworkCredential(My.Settings.ProxyBenutzer, entschlüsseltesPasswortString)
                                End If
                            End If
                        End If
                        BausatzWebservice.Proxy = Standardproxy
                    End If
                Catch

                End Try


                ' The reply is split on ";". Item 0 is the base URL and every later item is a file
                ' name appended to it, so "u/;a.xml" downloads "u/a.xml".
                Dim publichausatzUrl() As String = Split(BausatzWebservice.GetAllPublicURLBausaetzeInternational("griechenland"), ";")
                'Ordner leeren
                Try
                    For Each files As IO.FileInfo In BausatzDirectory.GetFiles()
                        files.Delete()
                    Next
                Catch

                End Try
                Dim BasipublicUrl As String = String.Empty
                Dim liste As New List(Of String)

                If publichausatzUrl.Length >= 2 Then
                    BasipublicUrl = publichausatzUrl(0)
                    For lauf As Integer = 1 To publichausatzUrl.Length - 1
                        liste.Add(publichausatzUrl(lauf))
                    Next
                End If

                ' One Try encloses the whole loop, so the first failed download stops the
                ' remaining ones without a message.
                Try
                    'Public Bausätze laden
                    For Each bausatz As String In liste
                        Dim zielPfad As String = BausatzPfadImOrdner(BausatzDirectory, bausatz)
                        If zielPfad Is Nothing Then Continue For
                        ' The arguments are empty credentials, no progress dialog, a 1000 ms
                        ' connection timeout, and overwriting of an existing target file.
                        My.Computer.Network.DownloadFile(BasipublicUrl & bausatz, zielPfad, "", "", False, 1000, True)
                    Next
                Catch

                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the full target path for dateiname inside ordner, or Nothing if the resolved path
    ''' would fall outside that folder.
    ''' </summary>
    Private Function BausatzPfadImOrdner(ByVal ordner As IO.DirectoryInfo, ByVal dateiname As String) As String
        ' The base path always ends in exactly one separator. Without it, a folder "C:\k\Bau"
        ' would also match the sibling "C:\k\Bau2\x".
        Dim basis As String = IO.Path.GetFullPath(ordner.FullName).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        ' GetFullPath resolves "..", so the name "..\a.xml" in C:\k\Bau becomes C:\k\a.xml. That
        ' path does not start with "C:\k\Bau\", so Nothing is returned.
        Dim ziel As String = IO.Path.GetFullPath(ordner.ToString & "\" & dateiname)
        If ziel.StartsWith(basis, StringComparison.OrdinalIgnoreCase) Then
            Return ziel
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Every bitmap in the list is assigned in turn, so the last one stays displayed. An empty list
    ''' shows a 1x1 bitmap, which clears the old image. Exceptions are swallowed and leave the
    ''' previous image in place.
    ''' </summary>
    Private Sub GruppenbildLaden(ByVal gruppenId As String)

        Try
            Dim gruppenbild As List(Of Bitmap) = gruppenModul.getGruppenbild(gruppenId)
            If gruppenbild.Count > 0 Then
                For Each Zeichenensatz As Bitmap In gruppenbild
                    Me.PictureBoxGruppenbild.Image = Zeichenensatz
                Next
            Else
                Me.PictureBoxGruppenbild.Image = New Bitmap(1, 1)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Lets through only the digits 0 to 9 (character codes 48 to 57) and Backspace, whose code
    ''' equals Keys.Back (8). Every other key is marked handled, so it never reaches the text box.
    ''' </summary>
    Private Sub TextBoxMengeZumUebernehmen_KeyPress(sender As Object, e As KeyPressEventArgs)
        Select Case Asc(e.KeyChar)
            Case 48 To 57 ' Ziffern 0-9
            Case Keys.Back ' Backspace
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Builds one entry per file name in the kit folder, including its extension. On any exception
    ''' it returns the entries gathered so far, which may be an empty list.
    ''' </summary>
    Private Function AlleVorhandeneBausaetzeAuflisten() As List(Of Bausatzkontrolle)
        Dim zurueZu As New List(Of Bausatzkontrolle)
        Try
            Dim BausatzDirectory As New IO.DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBausaetze)

            If BausatzDirectory.Exists Then
                Dim dateilisten As IEnumerable(Of IO.FileInfo) = From fil As IO.FileInfo In BausatzDirectory.GetFiles() Select fil
                For Each file As IO.FileInfo In dateilisten
                    zurueZu.Add(New Bausatzkontrolle(file.Name))
                Next
            End If
        Catch
        End Try
        Return zurueZu
    End Function

    ''' <summary>
    ''' Returns Nothing when the service call fails, which tells the load handler to skip the
    ''' comparison. This is different from an empty list.
    ''' </summary>
    Private Function AlleVorhandeneOnlineBausaetzeAuflisten() As List(Of Bausatzkontrolle)
        Dim zurueZu As New List(Of Bausatzkontrolle)
        Try
            Dim BausatzWebservice As New ws_logs_Bausaetze.bausaetze
            Dim publichausatz() As String = Split(BausatzWebservice.GetAllBausaetzePruefen("YOUR_SERVICE_KEY", BELSAROKundennummer), "|")
            For lauf As Integer = 0 To publichausatz.Length - 1
                ' Parts of three characters or fewer are dropped, so the empty string from a
                ' leading, trailing or doubled "|" never becomes an entry.
                If publichausatz(lauf).Length > 3 Then
                    zurueZu.Add(New Bausatzkontrolle(publichausatz(lauf)))
                End If
            Next

        Catch
            Return Nothing
        End Try

        Return zurueZu
    End Function

    ''' <summary>
    ''' Returns True if any kit name appears in only one of the two lists. The first pass marks
    ''' every name that occurs on both sides, and the two later passes look for an entry still
    ''' unmarked. Example: local {a, b} and online {a} leave b unmarked, so the result is True. The
    ''' flags are set on the objects passed in. Any exception gives False.
    ''' </summary>
    Private Function BausaetzePruefenObEsNeueGibt(ByVal Bausatzliste As List(Of Bausatzkontrolle), ByVal BausatzlisteOnline As List(Of Bausatzkontrolle)) As Boolean
        Dim rueckgabe As Boolean = False
        Try
            'herausfiltern wenn Bausatzdatei schon lokal vorhanden ist
            For lauf2 As Integer = 0 To Bausatzliste.Count - 1
                ' Compares every pair, so the work grows with the product of the two list lengths.
                ' The comparison is exact and case-sensitive.
                For lauf As Integer = 0 To BausatzlisteOnline.Count - 1
                    If Bausatzliste(lauf2).Bausatzname = BausatzlisteOnline(lauf).Bausatzname Then
                        Bausatzliste(lauf2).Bausatzgefunden = True
                        BausatzlisteOnline(lauf).Bausatzgefunden = True
                    End If
                Next
            Next
            'bei neues wird die rückgabe auf true gesetzt
            For lauf As Integer = 0 To Bausatzliste.Count - 1
                If Bausatzliste(lauf).Bausatzgefunden = False Then
                    rueckgabe = True
                End If
            Next
            For lauf As Integer = 0 To BausatzlisteOnline.Count - 1
                If BausatzlisteOnline(lauf).Bausatzgefunden = False Then
                    rueckgabe = True
                End If
            Next

        Catch
            rueckgabe = False
        End Try


        Return rueckgabe
    End Function

    ''' <summary>
    ''' Opens the selection dialog modally, and downloads and relists the kits only if the dialog
    ''' sets Aktualisieren.
    ''' </summary>
    Private Sub ButtonBausatzauswahl_Click(sender As Object, e As EventArgs) Handles ButtonBausatzauswahl.Click
        Dim Auswahl As New Bausatzauswahl
        Auswahl.ShowDialog()
        If Auswahl.Aktualisieren = True Then
            aktualisieren()
        End If
    End Sub


    Private Sub ButtonSammelkorbUebernehmen_Click(sender As Object, e As EventArgs) Handles ButtonSammelkorbUebernehmen.Click
        Try
            ' Only checked rows are taken. A row is skipped if its quantity column is missing or
            ' not numeric.
            For Each lvi As ListViewItem In Me.ListViewBausatzArtikel.CheckedItems
                If lvi.SubItems.Count >= 4 AndAlso IsNumeric(lvi.SubItems(2).Text) Then
                    Startform.ArtikelPositionHinzufuegen(lvi.Text, lvi.SubItems(1).Text, lvi.SubItems(2).Text, lvi.SubItems(3).Text, "", "", "", "", "", "", "", "")
                End If
            Next
            ' The order is saved once after all additions. The success message then appears
            ' whenever no exception occurred, even if no row qualified.
            letzteOffeneBestellungSpeichern()
            MsgBox(lang_bausatzfinder_msgbox_inhalt_erfolgsmeldung_Artikeluebernahme)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
End Class
