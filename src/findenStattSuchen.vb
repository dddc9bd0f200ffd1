''' <summary>
''' Catalogue browser over the FSS (BMEcat) files in the account's kit folder. Each group is a
''' fssArtikelgruppe tile; a click on its picture calls fssUntergruppenLaden through
''' Startform.frmFindenStattSuchen, which shows the subgroups and the group's articles.
''' </summary>
Public Class findenStattSuchen

    ' FSS root groups hang under this fixed PARENT_ID, as in gruppenModul.GetAllRootgruppen.
    Private Const StammgruppenId As String = "{7BB84956-7083-453C-B8A3-9BD1EC0FCD6F}"

    Private katalog As bmeCatReader

    Private Sub spracheLaden()
        Me.Label2.Text = lang_bausatzfinderForm_label_name_bausatzdateien
        Me.Label1.Text = lang_bausatzfinderForm_label_name_artikelgruppen
        Me.Label3.Text = lang_bausatzfinderForm_label_name_artikel
        With Me.ListViewKatalogdateien
            .Columns.Clear()
            .Columns.Add(lang_bausatzfinderForm_datagrid_column_name_verfuegbareBausatzdateien, 180, HorizontalAlignment.Left)
        End With
        With Me.ListViewArtikel
            .Columns.Clear()
            .Columns.Add(lang_bausatzfinderForm_datagrid_column_name_artikelnummer, 100, HorizontalAlignment.Left)
            .Columns.Add(lang_bausatzfinderForm_datagrid_column_name_bezeichung, 380, HorizontalAlignment.Left)
            .Columns.Add(lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer, 150, HorizontalAlignment.Left)
        End With
    End Sub

    Private Sub findenStattSuchen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.spracheLaden()
        KatalogdateienLaden()
    End Sub

    Private Sub KatalogdateienLaden()
        ' Same folder as BausaetzeAnzeigen; only the .FSS files are BMEcat catalogues.
        Dim direct As New IO.DirectoryInfo(My.Settings.OrdnerStamm & "\" & BELSAROKundennummer & My.Settings.OrdnerBausaetze)
        ListViewKatalogdateien.Items.Clear()
        If direct.Exists Then
            For Each file As IO.FileInfo In direct.GetFiles()
                If file.Extension.ToUpper = ".FSS" Then
                    ListViewKatalogdateien.Items.Add(Replace(file.Name, file.Extension, "")).Tag = file.FullName
                End If
            Next
        End If
    End Sub

    Private Sub ListViewKatalogdateien_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewKatalogdateien.SelectedIndexChanged
        If ListViewKatalogdateien.SelectedItems.Count > 0 Then
            katalog = New bmeCatReader(ListViewKatalogdateien.SelectedItems(0).Tag.ToString)
            fssUntergruppenLaden(StammgruppenId)
        End If
    End Sub

    ''' <summary>
    ''' Shows the subgroups of gruppenId as tiles, in GROUP_ORDER, and the articles of that group.
    ''' </summary>
    Public Sub fssUntergruppenLaden(ByVal gruppenId As String)
        FlowLayoutPanelGruppen.Controls.Clear()
        ListViewArtikel.Items.Clear()
        Try
            For Each grp As fssGroup In katalog.getGroupFromParentId(gruppenId).OrderBy(Function(g) g.GROUP_ORDER)
                Dim kachel As New fssArtikelgruppe
                kachel.gruppenId = grp.GROUP_ID
                kachel.LabelBezeichnung.Text = grp.GROUP_NAME
                ' The picture is fetched in the background; a missing one shows the error image.
                If grp.GROUP_PIC_URL.Length > 0 Then kachel.PictureBoxGruppenbild.ImageLocation = grp.GROUP_PIC_URL
                FlowLayoutPanelGruppen.Controls.Add(kachel)
            Next
            For Each art As fssArticle In katalog.getArtikelFromGroupId(gruppenId)
                With ListViewArtikel.Items.Add(art.SUPPLIER_ALT_PID)
                    .SubItems.Add(art.DESCRIPTION_SHORT)
                    .SubItems.Add(art.MANUFACTURER_PID)
                    .Tag = art
                End With
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
