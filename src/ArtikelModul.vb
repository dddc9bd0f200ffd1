' Reads, adds, changes and removes articles in the shared XML document gruppenModul.xdocBausatz,
' and returns them as BausatzArtikel lists. Articles are "rtl" elements under "rtls", each with
' attributes and a grpID. "zrd" elements under "zrds" link an article id to a group and carry
' their own quantity. A separate path reads BMEcat-style PRODUCT and PRODUCT_TO_CATALOGGROUP_MAP
' elements. The group-list reads swallow errors and return what they collected, and every write
' then calls EditGruppenLetzteAenderung for the article's group.
Imports System.Linq
Imports System.Xml.Linq

Module ArtikelModul


    ''' <summary>
    ''' Selects rtl elements whose grpID equals gruppenId and skips any whose mng is not numeric.
    ''' The comma is replaced before Val because Val only reads a dot as the decimal separator:
    ''' "2,5" becomes "2.5" and gives 2.5, while Val("2,5") alone would give 2.
    ''' </summary>
    Public Function GetAllArtikelVonGruppe(ByVal gruppenId As String) As List(Of BausatzArtikel)


        Dim BaustatzArtikelList As New List(Of BausatzArtikel)
        Dim ArtikelNodes As IEnumerable(Of XElement)

        ' Any exception stops the scan, and the articles gathered up to that point are still
        ' returned.
        Try
            'Die NodeListe beinhaltet alle Artikel Objekte in einer Gruppe:
            ArtikelNodes = From art In gruppenModul.xdocBausatz.Descendants("rtls").Descendants("rtl") Where art.@grpID.ToString() = gruppenId Select art
            For Each art As XElement In ArtikelNodes
                If IsNumeric(art.@mng.ToString) Then

                    BaustatzArtikelList.Add(New BausatzArtikel(art.@nm.ToString, Val(Replace(art.@mng.ToString, ",", ".")), _
                                                    art.@mngEh.ToString, art.@lan.ToString, art.@pan.ToString, art.@ean.ToString, art.@grpID.ToString, art.@id.ToString))

                    End If
            Next

        Catch ex As Exception

        End Try
        Return BaustatzArtikelList

    End Function
    'Die folgende Funktion ersetzt die obere Funktion, da dort neuerdings Rubriken ohne Rubrik gehandhabt werden müssen
    Public Function GetAllArtikelVonGruppeNeu(ByVal gruppenId As String) As List(Of BausatzArtikel)

        Dim BaustatzArtikelList As New List(Of BausatzArtikel)
        Dim ArtikelNodes As IEnumerable(Of XElement)
        ' The group "free" reads rtl elements directly, as the older function does. Every other
        ' group is resolved through zrd links.
        If gruppenId <> "free" Then
            Try
                'Die NodeListe beinhaltet alle Artikel Objekte in einer Gruppe:

                ArtikelNodes = From art In gruppenModul.xdocBausatz.Descendants("zrds").Descendants("zrd") Where art.@grpID.ToString() = gruppenId Select art
                For Each zrd As XElement In ArtikelNodes
                    If IsNumeric(zrd.@mng.ToString) Then
                        ' The quantity comes from the zrd link, not the rtl, so one article can
                        ' carry a different amount in each group. The rtl's own mng must still be
                        ' numeric (checked below), or the article is dropped.
                        Dim hoehe As Double = Val(Replace(zrd.@mng.ToString, ",", "."))
                        Dim ArtikelId As String = zrd.@id.ToString
                        ' Every rtl with the linked id is added, so duplicate ids give duplicate
                        ' entries. The group id stored is gruppenId, not the rtl's own grpID.
                        Dim bbb = From art In gruppenModul.xdocBausatz.Descendants("rtls").Descendants("rtl") Where art.@id.ToString() = ArtikelId Select art

                        For Each artt As XElement In bbb
                            If IsNumeric(artt.@mng.ToString) Then
                                BaustatzArtikelList.Add(New BausatzArtikel(artt.@nm.ToString, hoehe, _
                                                                artt.@mngEh.ToString, artt.@lan.ToString, artt.@pan.ToString, artt.@ean.ToString, gruppenId, artt.@id.ToString))
                            End If
                        Next
                    End If
                Next

            Catch ex As Exception

            End Try

        Else

            Try
                'Die NodeListe beinhaltet alle Artikel Objekte in einer Gruppe:

                ArtikelNodes = From art In gruppenModul.xdocBausatz.Descendants("rtls").Descendants("rtl") Where art.@grpID.ToString() = gruppenId Select art
                For Each art As XElement In ArtikelNodes
                    If IsNumeric(art.@mng.ToString) Then

                        BaustatzArtikelList.Add(New BausatzArtikel(art.@nm.ToString, Val(Replace(art.@mng.ToString, ",", ".")), _
                                                        art.@mngEh.ToString, art.@lan.ToString, art.@pan.ToString, art.@ean.ToString, art.@grpID.ToString, art.@id.ToString))


                    End If
                Next

            Catch ex As Exception

            End Try

        End If

        Return BaustatzArtikelList

    End Function

    'Liest an Hand des bmeCat Dokumentes alle Produkte einer bestimmten Katalog gruppe aus
    Public Function getArtikelBmeCatFromGroupId(ByVal GroupId As String) As List(Of BausatzArtikel)

        Dim BaustatzArtikelList As New List(Of BausatzArtikel)

        ' On a sequence of elements, .Value is the first match's value, or Nothing when there is
        ' none. Mappings without a CATALOG_GROUP_ID therefore never match.
        Dim ArtikelNodes As IEnumerable(Of XElement) = From art In gruppenModul.xdocBausatz.Descendants("PRODUCT_TO_CATALOGGROUP_MAP") Where art.Elements("CATALOG_GROUP_ID").Value = GroupId Select art
        For Each art As XElement In ArtikelNodes

            ' Without a Try here, any exception from the detail lookup reaches the caller.
            Dim tmpArtikel As fssArticle = getArtikelDetailsBmeCat(art.Elements("PROD_ID").Value)
            ' The quantity is fixed at 1, and the unit and EAN are empty. The supplier number
            ' comes from SUPPLIER_ALT_PID, the producer number from MANUFACTURER_PID, and the id
            ' from SUPPLIER_PID.
            BaustatzArtikelList.Add(New BausatzArtikel(tmpArtikel.DESCRIPTION_SHORT, 1, "", tmpArtikel.SUPPLIER_ALT_PID, tmpArtikel.MANUFACTURER_PID, "", GroupId, tmpArtikel.SUPPLIER_PID))

        Next

        Return BaustatzArtikelList


    End Function

    'Sammelfunktion aller informationen, die im Bausatz auftauchen müssen
    Public Function getArtikelDetailsBmeCat(ByVal ArticleId As String) As fssArticle

        ' When no PRODUCT matches, this object is returned with its fields left at their defaults.
        Dim NewArticle As New fssArticle

        'holt alle artikel informationen, die für den bausatz benötigt werden
        Dim ArtikelNodes As IEnumerable(Of XElement) = From art In gruppenModul.xdocBausatz.Descendants("PRODUCT") Where art.Elements("SUPPLIER_PID").Value = ArticleId Select art
        ' When several PRODUCT elements share the SUPPLIER_PID, each overwrites the fields set by
        ' the one before, so the last one wins.
        For Each art As XElement In ArtikelNodes

            NewArticle.SUPPLIER_PID = ArticleId
            ' A missing detail element yields Nothing through the sequence .Value instead of
            ' raising an error.
            NewArticle.SUPPLIER_ALT_PID = art.Elements("PRODUCT_DETAILS").Elements("SUPPLIER_ALT_PID").Value
            NewArticle.DESCRIPTION_LONG = art.Elements("PRODUCT_DETAILS").Elements("DESCRIPTION_LONG").Value
            NewArticle.DESCRIPTION_SHORT = art.Elements("PRODUCT_DETAILS").Elements("DESCRIPTION_SHORT").Value
            NewArticle.MANUFACTURER_NAME = art.Elements("PRODUCT_DETAILS").Elements("MANUFACTURER_NAME").Value
            NewArticle.MANUFACTURER_PID = art.Elements("PRODUCT_DETAILS").Elements("MANUFACTURER_PID").Value
            'Zum vergleich zwischen modellkatalog und anderem artikelkatalog
            NewArticle.MANUFACTURER_TYPE_DESCR = art.Elements("PRODUCT_DETAILS").Elements("MANUFACTURER_TYPE_DESCR").Value
            NewArticle.PRODUCT_ORDER = art.Elements("PRODUCT_DETAILS").Elements("PRODUCT_ORDER").Value
            'Marketart
            NewArticle.SPECIAL_TREATMENT_CLASS = art.Elements("PRODUCT_DETAILS").Elements("SPECIAL_TREATMENT_CLASS").Value
            ' A FORDER value that is not numeric leaves that feature's FORDER unset. Any other error
            ' drops the whole feature list, and FEATURE_List keeps its previous value.
            Try
                Dim FEATUREList As New List(Of fssfeature)
                For Each artf As XElement In art.Descendants("PRODUCT_FEATURES").Elements("FEATURE")

                    Dim tmpFeature As New fssfeature
                    tmpFeature.FNAME = artf.Elements("FNAME").Value
                    ' FORDER is only set when the value is numeric.
                    If IsNumeric(artf.Elements("FORDER").Value) Then
                        tmpFeature.FORDER = CInt(artf.Elements("FORDER").Value)
                    End If
                    tmpFeature.FVALUE = artf.Elements("FVALUE").Value
                    FEATUREList.Add(tmpFeature)

                Next
                NewArticle.FEATURE_List = FEATUREList
            Catch ex As Exception
            End Try


            ' Same pattern as the feature list: an error here leaves MIME_List at its previous
            ' value, and the fields already set are kept.
            Try
                Dim MIMEList As New List(Of fssMime)
                For Each artm As XElement In art.Descendants("MIME_INFO").Elements("MIME")
                    Dim tmpMime As New fssMime
                    tmpMime.MIME_PURPOSE = artm.Elements("MIME_PURPOSE").Value
                    tmpMime.MIME_SOURCE = artm.Elements("MIME_SOURCE").Value
                    tmpMime.MIME_TYPE = artm.Elements("MIME_TYPE").Value
                    MIMEList.Add(tmpMime)

                Next
                NewArticle.MIME_List = MIMEList

            Catch ex As Exception
            End Try

        Next

        Return NewArticle


    End Function

    ''' <summary>
    ''' Returns True when at least one rtl matches both the group and the article id. Any exception
    ''' during the query also yields False.
    ''' </summary>
    Public Function IsArtikelSchonInGruppe(ByVal gruppenId As String, ByVal artikelId As String) As Boolean

        Dim ArtikelList As New List(Of Artikel)

        Dim ArtikelNodes As IEnumerable(Of XElement)
        Try
            'Die NodeListe (die array ähnlcihe art eines Xelementes beinhaltet alle Artikel Objekte in einer Gruppe:

            ArtikelNodes = From art In gruppenModul.xdocBausatz.Descendants("rtls").Descendants("rtl") Where art.@grpID.ToString() = gruppenId And art.@id.ToString() = artikelId Select art
            ' Count runs the whole query, so errors from reading attributes surface here and go to
            ' the Catch.
            If ArtikelNodes.Count > 0 Then
                Return True
            End If

            Return False
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Appends a new rtl under root/rtls without checking for an existing entry;
    ''' IsArtikelSchonInGruppe can be called first. Both root and rtls must already exist, or the
    ''' chained Element calls fail.
    ''' </summary>
    Public Sub AddArtikel(ByVal Bausatzartikel As BausatzArtikel)

        'Zu bedenken: Bausatzgruppe muss schon vorhanden bsein um Artikel hinzuzufügen:
        gruppenModul.xdocBausatz.Element("root").Element("rtls").Add _
        (New XElement("rtl", New XAttribute("nm", Bausatzartikel.Name), _
                      New XAttribute("id", Bausatzartikel.ID), _
            New XAttribute("mng", Bausatzartikel.Menge), _
                                    New XAttribute("mngEh", Bausatzartikel.Mengeneinheit), _
                                            New XAttribute("lan", Bausatzartikel.LieferantenArtikelnummer), _
                                                        New XAttribute("pan", Bausatzartikel.ProduzentenArtikelnummer), _
                                                            New XAttribute("ean", Bausatzartikel.EAN), _
                                                                    New XAttribute("grpID", Bausatzartikel.GruppenID)))
        ' Timestamps only the group named on the article.
        gruppenModul.EditGruppenLetzteAenderung(Bausatzartikel.GruppenID)

    End Sub
    ''' <summary>
    ''' Matches on id alone, so the same article in other groups gets the new quantity too. Only the
    ''' passed GruppenID is timestamped, once for each match.
    ''' </summary>
    Public Sub EditArtikelMengeAlt(ByVal Bausatzartikel As BausatzArtikel)

        'Zu bedenken: Bausatzgruppe muss schon vorhanden sein um Artikel hinzuzufügen:
        Dim ArtikelNodeList As IEnumerable(Of XElement) = From art In gruppenModul.xdocBausatz.Descendants("rtls").Descendants("rtl") Where art.@id.ToString = Bausatzartikel.ID Select art
        For Each art As XElement In ArtikelNodeList
            art.SetAttributeValue("mng", Bausatzartikel.Menge.ToString)
            gruppenModul.EditGruppenLetzteAenderung(Bausatzartikel.GruppenID)
        Next
    End Sub
    ''' <summary>
    ''' Matches both id and group, so only this group's entry changes. When nothing matches, no
    ''' timestamp is written.
    ''' </summary>
    Public Sub EditArtikelMenge(ByVal Bausatzartikel As BausatzArtikel)

        'Zu bedenken: Bausatzgruppe muss schon vorhanden sein um Artikel hinzuzufügen:
        Dim ArtikelNodeList As IEnumerable(Of XElement) = From art In gruppenModul.xdocBausatz.Descendants("rtls").Descendants("rtl") Where art.@id.ToString = Bausatzartikel.ID And art.@grpID = Bausatzartikel.GruppenID Select art
        For Each art As XElement In ArtikelNodeList
            art.SetAttributeValue("mng", Bausatzartikel.Menge.ToString)
            gruppenModul.EditGruppenLetzteAenderung(Bausatzartikel.GruppenID)
        Next


    End Sub

    Public Sub DeleteArtikel(ByVal Bausatzartikel As BausatzArtikel)
        'Zu bedenken: Bausatzgruppe muss schon vohrhanden sein um artikel hinzuzufügen
        Try
            Dim ArtikelToDelete As IEnumerable(Of XElement) = From art In gruppenModul.xdocBausatz.Descendants("rtls").Descendants("rtl") Where art.@id.ToString = Bausatzartikel.ID And art.@grpID = Bausatzartikel.GruppenID Select art
            ' Removes every matching element from the document in one call, even when duplicates
            ' exist.
            ArtikelToDelete.Remove()
            ' Runs even when no element matched, so the group is timestamped anyway.
            gruppenModul.EditGruppenLetzteAenderung(Bausatzartikel.GruppenID)

        Catch ex As Exception
            ' Errors are shown to the user and not passed on to the caller.
            MsgBox(ex.Message)

        End Try

    End Sub

End Module
