' Loads a group-tree file into one shared XDocument and answers queries and edits against it. The
' file's layout is stored in the module fields, either the catalog layout with CATALOG_STRUCTURE
' entries or the plain layout with grp elements. Every method reads or changes that shared
' document, so XMLDateiLaden must run first. Reads branch on getBausatzDateiType, while the add,
' rename, touch and delete methods work only on the plain grps/grp layout. XMLDateiSpeichern
' writes the changes back.
Imports System.Xml.Linq
Imports System.ServiceModel
Imports System.ServiceModel.Description

Module gruppenModul
    ''' <summary>
    ''' Shared document that every method in the module queries or changes; it stays Nothing until a
    ''' file loads.
    ''' </summary>
    Public xdocBausatz As XDocument
    ''' <summary>
    ''' Format chosen from the file extension ("3" or "1"), which getBausatzDateiType combines with
    ''' the document's own attribute.
    ''' </summary>
    Public xDocBausatzType As String

#Region "Methode zum laden von Gruppen - untergruppen und XMLdateien"
    Public Sub XMLDateiLaden(ByVal xmlDateiPfad As String)
        Try
            Dim fi As New System.IO.FileInfo(xmlDateiPfad)
            ' For a missing path nothing changes, so any previously loaded document and type
            ' remain in use.
            If fi.Exists = True Then
                xdocBausatz = XDocument.Load(xmlDateiPfad)
                ' The extension is compared in upper case, so ".fss" and ".FSS" both select type
                ' "3"; every other extension gives "1".
                Select Case fi.Extension.ToUpper
                    Case ".FSS"
                        xDocBausatzType = "3"
                    Case Else
                        xDocBausatzType = "1"
                End Select
            End If
        Catch ex As Exception
            ' Load and parse errors are shown to the user and not rethrown, so callers cannot tell
            ' whether loading succeeded.
            MsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' sichert die XDOcBausatz Datei
    ''' </summary>
    ''' <param name="xmlDateiPfad">Pfad unter dem gesichert werden soll</param>
    Public Sub XMLDateiSpeichern(ByVal xmlDateiPfad As String)
        Try
            xdocBausatz.Descendants("root")

            ' Every element named root at any depth gets the current Windows user name and local
            ' timestamp, written just before saving.
            For Each gruppe In xdocBausatz.Descendants("root")
                gruppe.SetAttributeValue("last-editor", My.User.Name)
                gruppe.SetAttributeValue("last-update", Now.ToString)
            Next

            xdocBausatz.Save(xmlDateiPfad)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ladet alle Root Gruppen zu der ein Bausatz enthalten ist in eine Objektliste
    ''' </summary>
    Public Function GetAllRootgruppen() As List(Of gruppe)
        Dim allRootGruppen As New List(Of gruppe)()
        Select Case getBausatzDateiType()
            Case "3"
                ' Catalog layout: top-level groups are "node" entries whose PARENT_ID equals the
                ' fixed ID in the query. This branch has no Try, so its exceptions reach the
                ' caller.
                Dim vgruppen = From grp In xdocBausatz.Descendants("CATALOG_GROUP_SYSTEM").Descendants("CATALOG_STRUCTURE").Where(Function(grp) grp.@type.ToString = "node" And grp.<PARENT_ID>.Value = "{7BB84956-7083-453C-B8A3-9BD1EC0FCD6F}") Select grp

                For Each grp In vgruppen
                    allRootGruppen.Add(New gruppe(grp.<GROUP_NAME>.Value.ToString(),
                                        grp.<GROUP_ID>.Value.ToString()))
                Next
            Case Else
                Try
                    ' Plain layout: top-level groups are grp elements whose pid attribute is the
                    ' literal "root".
                    Dim vgruppen = From grp In xdocBausatz.Descendants("grps").Descendants("grp").Where(Function(grp) grp.@pid.ToString = "root") Select grp

                    For Each grp In vgruppen
                        allRootGruppen.Add(New gruppe(grp.@nm,
                                                grp.@id))
                    Next
                Catch ex As Exception
                    MsgBox(ex.Message())
                End Try
        End Select
        ' If the plain branch fails partway, the list still holds the groups added before the
        ' error.
        Return allRootGruppen
    End Function

    ''' <summary>
    ''' ladet alle Untergruppen einer Vater-GruppenID in eine Objektliste
    ''' </summary>
    ''' <param name="gruppenId">Gruppen-ID nach welcher aus Untergruppen gesucht wird</param>
    Public Function GetAllUntergruppen(ByVal gruppenId As String) As List(Of gruppe)
        Dim allUntergruppen As New List(Of gruppe)()
        Select Case getBausatzDateiType()
            Case "3"
                ' Unlike the root query, no type filter is applied, so any structure entry with a
                ' matching PARENT_ID counts as a child.
                Dim vgruppen = From grp In xdocBausatz.Descendants("CATALOG_GROUP_SYSTEM").Descendants("CATALOG_STRUCTURE").Where(Function(grp) grp.<PARENT_ID>.Value = gruppenId) Select grp

                For Each grp In vgruppen
                    allUntergruppen.Add(New gruppe(grp.<GROUP_NAME>.Value.ToString(),
                                        grp.<GROUP_ID>.Value.ToString()))
                Next
            Case Else
                Try
                    Dim vgruppen = From grp In xdocBausatz.Descendants("grps").Descendants("grp").Where(Function(grp) grp.@pid.ToString = gruppenId) Select grp

                    For Each grp In vgruppen
                        allUntergruppen.Add(New gruppe(grp.@nm,
                                            grp.@id))
                    Next
                Catch ex As Exception
                    MsgBox(ex.Message())
                End Try
        End Select
        Return allUntergruppen
    End Function

    ''' <summary>
    ''' Methode zum erstellen einer neuen Untergruppe aus einer gruppe Object
    ''' </summary>
    Public Sub AddUntergruppe(ByVal Untergruppe As gruppe)
        ' Requires the document element to be named root with a grps child. The attribute names
        ' match those the plain-layout queries read back.
        xdocBausatz.Element("root").Element("grps").Add(New XElement("grp",
                                  New XAttribute("nm", Untergruppe.GruppenName),
                                  New XAttribute("id", Untergruppe.GruppenID),
                                  New XAttribute("pid", Untergruppe.ElternGruppenID),
                                  New XAttribute("cd", Untergruppe.Erstellungsdatum),
                                  New XAttribute("lp", Untergruppe.LetzteAenderung)))
    End Sub

    ''' <summary>
    ''' gibt den Dateityp zurück
    ''' </summary>
    ''' <returns>
    ''' 1= xml Datei mit 
    ''' 2= DB Datei(Zukunftsplan)
    ''' 3= FSS Datei
    ''' </returns>
    Public Function getBausatzDateiType() As String
        ' The integer 1 is converted implicitly, so the default is the string "1".
        Dim dateiType As String = 1
        Try
            ' A missing root element or file-type attribute throws, and the Catch falls back to
            ' "1".
            dateiType = xdocBausatz.Element("root").Attribute("file-type").Value
        Catch
            dateiType = 1
        End Try
        ' The extension-based "3" overrides the attribute. For example, a .FSS file with
        ' file-type="1" yields "3", while a .xml file with file-type="2" yields "2", which callers
        ' handle in their Case Else, plain-layout branch.
        Select Case xDocBausatzType
            Case "3"
                dateiType = "3"
        End Select
        Return dateiType
    End Function

    ''' <summary>
    ''' ersetzt den Namen einer Gruppe durch einen neuen Namen
    ''' </summary>
    Public Sub EditGruppenName(ByVal Bausatzgruppe As gruppe)
        ' Every grp with the same id is renamed, so duplicate ids all get the new name.
        Dim vgruppen = From art In xdocBausatz.Descendants("grps").Descendants("grp").Where(Function(art) art.@id.ToString = Bausatzgruppe.GruppenID) Select art

        For Each grp In vgruppen
            grp.SetAttributeValue("nm", Bausatzgruppe.GruppenName.ToString)
        Next
    End Sub

    ''' <summary>
    ''' ersetzt die Letzte Änderung einer Gruppe durch einen neuen letzte Änderung
    ''' </summary>
    ''' <param name="gruppenId">ID der Gruppe welche geändert werden sollen</param>
    Public Sub EditGruppenLetzteAenderung(ByVal gruppenId As String)
        Dim vgruppen = From art In xdocBausatz.Descendants("grps").Descendants("grp").Where(Function(art) art.@id.ToString = gruppenId) Select art
        For Each grp In vgruppen
            ' The timestamp is written as Now.ToString, so its format follows the current culture.
            grp.SetAttributeValue("lp", Now.ToString)
        Next
    End Sub

    ''' <summary>
    ''' löschen eines Knoten 
    ''' </summary>
    Public Sub DeleteGruppe(ByVal Bausatzgruppe As gruppe)
        Try
            Dim vgruppen = From art In xdocBausatz.Descendants("grps").Descendants("grp").Where(Function(art) art.@id.ToString = Bausatzgruppe.GruppenID) Select art

            ' Removes all matching grp elements. Child groups pointing to this id through pid, and
            ' grppic images with this id, are left in the document.
            vgruppen.Remove()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ladet ein Image aus einer URL
    ''' </summary>
    ''' <param name="url">liefert die URL</param>
    ''' <returns>liefert ein Bild</returns>
    Public Function LoadImageFromUrl(ByRef url As String) As Bitmap
        Dim request As System.Net.HttpWebRequest = System.Net.WebRequest.Create(url)
        ' The request and response are made outside the Try, so network errors reach the caller.
        Dim response As System.Net.HttpWebResponse = request.GetResponse()
        Dim webImage As Image = Nothing
        Try
            ' The picture is copied, because closing the response closes the stream behind it.
            Using bild As Image = Image.FromStream(response.GetResponseStream())
                webImage = New Bitmap(bild)
            End Using
        Finally
            ' Runs even when the image cannot be decoded, so the response is closed on every path
            ' after it is received.
            response.Close()
        End Try
        Return webImage
    End Function

    ''' <summary>
    ''' liefert das erste gruppenBlid aus Base64String
    ''' </summary>
    ''' <param name="gruppenId">liefert die gruppenId</param>
    ''' <returns>Gruppenbild</returns>
    Public Function getGruppenbild(ByVal gruppenId As String) As List(Of Bitmap)
        ' Returns every matching picture, not just the first; the list is empty when nothing
        ' matches.
        Dim gruppenBildList As New List(Of Bitmap)
        Select Case getBausatzDateiType()
            Case "3"
                Dim vgruppen = From grp In xdocBausatz.Descendants("CATALOG_GROUP_SYSTEM").Descendants("CATALOG_STRUCTURE").Where(Function(grp) grp.<GROUP_ID>.Value = gruppenId) Select grp
                Dim pictureUrl As String
                For Each grp In vgruppen
                    pictureUrl = String.Empty
                    ' Only JPEG entries with purpose "THULR" are downloaded.
                    Dim vmime = From mime In grp.Descendants("MIME").Where(Function(mime) mime.<MIME_TYPE>.Value = "image/jpeg" And mime.<MIME_PURPOSE>.Value = "THULR") Select mime
                    For Each mime In vmime
                        ' The file name is appended to the configured root URL. For example,
                        ' MIME_SOURCE "a.jpg" gives the root URL followed by
                        ' "/vbhpictures/KNP_THU/a.jpg". Download failures here propagate out of
                        ' this method.
                        pictureUrl = My.Settings.Belsaro24RootUrl & "/vbhpictures/KNP_THU/" & mime.<MIME_SOURCE>.Value
                        gruppenBildList.Add(LoadImageFromUrl(pictureUrl))
                    Next
                Next

            Case Else
                Try
                    ' Plain layout: pictures are grppic elements whose own id attribute equals the
                    ' group id.
                    Dim vgruppen = From pic In xdocBausatz.Descendants("grps").Descendants("grppic").Where(Function(pic) pic.@id.ToString = gruppenId) Select pic

                    For Each pic In vgruppen
                        Try
                            ' A picture that fails to convert from Base64 is skipped silently, so
                            ' the list can be shorter than the number of grppic elements.
                            gruppenBildList.Add(base64.Base64InBitmap(pic.@pic.ToString))
                        Catch
                        End Try
                    Next

                Catch ex As Exception
                    MsgBox(ex.Message())
                End Try
        End Select
        Return gruppenBildList
    End Function

    '----------------------------------------------------------------
    '-------------ende Methode Gruppenbild aus complex datei---------

#End Region

End Module
