' Loads a catalog XML file once into an in-memory XDocument and answers queries against it:
' counting group nodes, listing the child groups of a parent id, listing the articles mapped to a
' group, and building article details with features and media entries. Groups and articles are
' joined through PRODUCT_TO_CATALOGGROUP_MAP, and getArtikelFromGroupId turns each mapped product
' id into a getArtikelDetails lookup. Every query reads the shared xdoc field, which the
' constructor sets only when the file exists and loads.
Imports System.Xml.Linq

Public Class bmeCatReader

    ''' <summary>
    ''' Stays Nothing when the file is missing or fails to load, and then every query throws a
    ''' NullReferenceException on xdoc.Descendants.
    ''' </summary>
    Dim xdoc As XDocument

    Public Sub New(ByVal xmlDateiPfad As String)
        XMLDateiLaden(xmlDateiPfad)
    End Sub

    Private Sub XMLDateiLaden(ByVal xmlDateiPfad As String)
        ' Any exception from the path check or from parsing is swallowed, so a bad file gives no
        ' error here.
        Try
            Dim fi As New System.IO.FileInfo(xmlDateiPfad)
            If fi.Exists Then
                xdoc = XDocument.Load(xmlDateiPfad)
            End If
        Catch

        End Try

    End Sub

    Public Function getGroupCount() As Integer
        Dim grpCount As Integer = 0

        ' Only CATALOG_STRUCTURE entries whose type attribute is "node" are counted, by walking
        ' the query once.
        Dim grouplist = From grp In xdoc.Descendants("CATALOG_GROUP_SYSTEM").Descendants("CATALOG_STRUCTURE").Where(Function(grp) grp.@type.ToString = "node") Select grp

        For Each group In grouplist
            grpCount = grpCount + 1
        Next
        Return grpCount
    End Function

    Public Function getGroupFromParentId(ByVal ParentId As String) As List(Of fssGroup)
        Dim grouplist As List(Of fssGroup) = New List(Of fssGroup)()
        ' The Value extension reads the first PARENT_ID child, so ParentId "1" selects every node
        ' whose first PARENT_ID text is exactly "1". The comparison is a plain string match.
        Dim grpliste = From grp In xdoc.Descendants("CATALOG_GROUP_SYSTEM").Descendants("CATALOG_STRUCTURE").Where(Function(grp) grp.@type.ToString = "node" And grp.Elements("PARENT_ID").Value = ParentId) Select grp
        For Each group In grpliste
            Dim ThumbPath As String = String.Empty
            Dim thumbs = From mime In group.Descendants("MIME").Where(Function(mime) mime.Elements("MIME_TYPE").Value = "image/jpeg" And mime.Elements("MIME_PURPOSE").Value = "THULR") Select mime
            ' When several JPEG thumbnails match, each overwrites ThumbPath, so the last one wins.
            ' With none, the path stays empty.
            For Each thumb In thumbs
                ThumbPath = My.Settings.Belsaro24RootUrl & "/vbhpictures/KNP_THU/" & thumb.Elements("MIME_SOURCE").Value
            Next
            ' The constructor takes id, name, parent id, order and thumbnail path, in that order.
            grouplist.Add(New fssGroup(group.Elements("GROUP_ID").Value.ToString, group.Elements("GROUP_NAME").Value.ToString _
                         , group.Elements("PARENT_ID").Value.ToString, group.Elements("GROUP_ORDER").Value.ToString, ThumbPath))
        Next
        Return grouplist
    End Function

    Public Function getArtikelFromGroupId(ByVal GroupId As String) As List(Of fssArticle)
        Dim artiklelist As List(Of fssArticle) = New List(Of fssArticle)()
        ' Each mapping entry yields one article, so a product mapped twice to the same group
        ' appears twice in the result.
        Dim artilces = From art In xdoc.Descendants("PRODUCT_TO_CATALOGGROUP_MAP").Where(Function(art) art.Elements("CATALOG_GROUP_ID").Value = GroupId) Select art
        For Each art In artilces
            artiklelist.Add(getArtikelDetails(art.Elements("PROD_ID").Value))
        Next
        Return artiklelist
    End Function

    Public Function getArtikelDetails(ByVal ArticleId As String) As fssArticle
        Dim artikeldetails As fssArticle = New fssArticle
        ' Lookup is by SUPPLIER_PID. With no match the loop never runs and a fresh fssArticle with
        ' default fields is returned. With several matches each pass overwrites the fields, so the
        ' last product wins.
        Dim artils = From art In xdoc.Descendants("PRODUCT").Where(Function(art) art.Elements("SUPPLIER_PID").Value = ArticleId) Select art
        For Each art In artils
            artikeldetails.SUPPLIER_PID = ArticleId
            artikeldetails.SUPPLIER_ALT_PID = art.Elements("PRODUCT_DETAILS").Elements("SUPPLIER_ALT_PID").Value
            artikeldetails.DESCRIPTION_LONG = art.Elements("PRODUCT_DETAILS").Elements("DESCRIPTION_LONG").Value
            artikeldetails.DESCRIPTION_SHORT = art.Elements("PRODUCT_DETAILS").Elements("DESCRIPTION_SHORT").Value
            artikeldetails.MANUFACTURER_NAME = art.Elements("PRODUCT_DETAILS").Elements("MANUFACTURER_NAME").Value
            artikeldetails.MANUFACTURER_PID = art.Elements("PRODUCT_DETAILS").Elements("MANUFACTURER_PID").Value
            artikeldetails.MANUFACTURER_TYPE_DESCR = art.Elements("PRODUCT_DETAILS").Elements("MANUFACTURER_TYPE_DESCR").Value
            artikeldetails.PRODUCT_ORDER = art.Elements("PRODUCT_DETAILS").Elements("PRODUCT_ORDER").Value
            artikeldetails.SPECIAL_TREATMENT_CLASS = art.Elements("PRODUCT_DETAILS").Elements("SPECIAL_TREATMENT_CLASS").Value
            'Features
            Try
                Dim FeatureList As List(Of fssfeature) = New List(Of fssfeature)
                Dim artikelfeatures = From artf In art.Descendants("PRODUCT_FEATURES").Elements("FEATURE") Select artf
                For Each artf In artikelfeatures
                    Dim newFeature As New fssfeature
                    newFeature.FNAME = artf.Elements("FNAME").Value
                    ' A FORDER that CInt cannot convert leaves FORDER at its default instead of
                    ' dropping the feature.
                    Try
                        newFeature.FORDER = CInt(artf.Elements("FORDER").Value)
                    Catch
                    End Try
                    newFeature.FVALUE = artf.Elements("FVALUE").Value
                    FeatureList.Add(newFeature)
                Next
                artikeldetails.FEATURE_List = FeatureList
            Catch
            End Try
            'Mime Infos
            Try
                Dim MIMEList As List(Of fssMime) = New List(Of fssMime)
                Dim artikelMimes = From artm In art.Descendants("MIME_INFO").Elements("MIME") Select artm
                For Each artm In artikelMimes
                    Dim newMime As New fssMime
                    newMime.MIME_PURPOSE = artm.Elements("MIME_PURPOSE").Value
                    newMime.MIME_SOURCE = artm.Elements("MIME_SOURCE").Value
                    newMime.MIME_TYPE = artm.Elements("MIME_TYPE").Value
                    MIMEList.Add(newMime)
                Next
                artikeldetails.MIME_List = MIMEList
            Catch
            End Try
        Next



        Return artikeldetails
    End Function

 
End Class
