' Reads and edits meta elements under metas in the shared XDocument xdocBausatz, each carrying the
' attributes rfid, bz and vl. The metadaten class maps bz to MetaDataBezeichnung and vl to
' MetaDataValue. The module queries these elements by ID, caches one ID's set in
' geladeneMetadaten, checks labels and adds, changes or removes elements in memory only.
' xdocBausatz must be loaded before any call. The query functions swallow exceptions and return
' partial lists or False, while AddMeta and EditMetaValue let exceptions propagate.
Imports System.Xml.Linq
Imports System.ComponentModel
Public Class metadaten
    Private _MetaDatenBezeichnung As String = String.Empty
    Private _MetaDatenValue As String = String.Empty

    ''Konstruktor
    Sub New(ByVal MetaDatenBezeichnung As String)
        _MetaDatenBezeichnung = MetaDatenBezeichnung
        ' The value starts empty, and the label stays fixed because MetaDataBezeichnung has no
        ' setter.
        _MetaDatenValue = String.Empty
    End Sub
    Sub New(ByVal MetaDatenBezeichnung As String, ByVal MetaDatenValue As String)
        _MetaDatenBezeichnung = MetaDatenBezeichnung
        _MetaDatenValue = MetaDatenValue
    End Sub

    '' Eigenschaften abfangen
    Public ReadOnly Property MetaDataBezeichnung As String
        Get
            Return _MetaDatenBezeichnung

        End Get
    End Property
    ''' <summary>
    ''' Setting the value changes only this object; to update the XML, EditMetaValue must be called
    ''' with the pair as it was before.
    ''' </summary>
    Public Property MetaDataValue As String
        Get
            Return _MetaDatenValue
        End Get
        Set(ByVal value As String)
            _MetaDatenValue = value
        End Set
    End Property
End Class

Friend Module metadatenModule
    ''' <summary>
    ''' Set by MetaVonIDLaden and Nothing until its first call.
    ''' </summary>
    Public geladeneMetadaten As List(Of metadaten)
    Public Function AlleMetaBezeichnungen() As List(Of String)
        Dim Metadatenbez As New List(Of String)

        Try
            ' Labels are taken from every meta element whatever its rfid, so a label used by
            ' several records appears once per use.
            Dim metalist As IEnumerable(Of String) = From bausatzMeta In xdocBausatz.Descendants("metas").Descendants("meta")
                                                     Select bausatzMeta.@bz
            For Each d In metalist

                Metadatenbez.Add(d.ToString)
            Next

        Catch ex As Exception

        End Try
        Return Metadatenbez
    End Function
    ''' <summary>
    ''' Returns a new list on each call; if an error occurs, it returns the entries collected up to
    ''' that point.
    ''' </summary>
    Public Function GetAllMetaVonID(ByVal Id As String) As List(Of metadaten)
        GetAllMetaVonID = New List(Of metadaten)
        Try
            Dim MetaList As IEnumerable(Of XElement) = From bausatzMeta In xdocBausatz.Descendants("metas").Descendants("meta")
                                                       Where bausatzMeta.@rfid.ToString = Id
                                                       Select bausatzMeta

            For Each ase In MetaList
                GetAllMetaVonID.Add(New metadaten(ase.@bz.ToString, ase.@vl.ToString))
            Next
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Runs the same query as GetAllMetaVonID but stores the result in geladeneMetadaten; an
    ''' unknown ID leaves it as an empty list.
    ''' </summary>
    Public Sub MetaVonIDLaden(ByVal Id As String)

        Dim listeTemp As New List(Of metadaten)
        Try
            Dim MetaList As IEnumerable(Of XElement) = From bausatzMeta In xdocBausatz.Descendants("metas").Descendants("meta")
                                                       Where bausatzMeta.@rfid.ToString = Id
                                                       Select bausatzMeta

            For Each ase In MetaList
                listeTemp.Add(New metadaten(ase.@bz.ToString, ase.@vl.ToString))
            Next
        Catch ex As Exception

        End Try

        geladeneMetadaten = listeTemp

    End Sub

    ''' <summary>
    ''' Matches on ID and label only and ignores the value, which tells whether AddMeta would create
    ''' a second entry with that label.
    ''' </summary>
    Public Function IsMetaSchonVorhanden(ByVal Id As String, ByVal md As metadaten) As Boolean


        Dim listeTemp As New List(Of Artikel)

        Try
            Dim MetaListe As IEnumerable(Of XElement) = From bausatzMeta In xdocBausatz.Descendants("metas").Descendants("meta")
                                                        Where bausatzMeta.@rfid.ToString = Id And bausatzMeta.@bz.ToString = md.MetaDataBezeichnung
                                                        Select bausatzMeta

            ' Count runs the query against the current state of xdocBausatz.
            If MetaListe.Count > 0 Then

                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            Return False
        End Try


    End Function

    Public Sub AddMeta(ByVal Metadaten As metadaten, ByVal RefId As String)
        ' Adds without checking for duplicates; if root or metas is missing, Element returns
        ' Nothing and the call throws.
        xdocBausatz.Element("root").Element("metas").Add(New XElement("meta", New Object() {New XAttribute("rfid", RefId), _
                                                                               New XAttribute("bz", Metadaten.MetaDataBezeichnung), _
                                                                               New XAttribute("vl", Metadaten.MetaDataValue)}))
    End Sub

    Public Sub EditMetaValue(ByVal MetaDatensatzAlt As metadaten, ByVal RefId As String, ByVal ValueNeu As String)
        ' The old value is part of the match, so every element with the same ID, label and value
        ' is updated; if the object's value was changed first, nothing matches.
        Dim MetaList As IEnumerable(Of XElement) = From bausatzMeta In xdocBausatz.Descendants("metas").Descendants("meta")
                                                   Where bausatzMeta.@rfid.ToString = RefId And bausatzMeta.@bz.ToString = MetaDatensatzAlt.MetaDataBezeichnung And bausatzMeta.@vl.ToString = MetaDatensatzAlt.MetaDataValue
                                                   Select bausatzMeta

        For Each p In MetaList
            p.SetAttributeValue("vl", ValueNeu)
        Next

    End Sub
    Public Sub DeleteMeta(ByVal mt As metadaten, ByVal RefId As String)
        Try
            Dim MetaList As IEnumerable(Of XElement) = From bausatzMeta In xdocBausatz.Descendants("metas").Descendants("meta")
                                                       Where bausatzMeta.@rfid.ToString = RefId And bausatzMeta.@bz.ToString = mt.MetaDataBezeichnung And bausatzMeta.@vl.ToString = mt.MetaDataValue
                                                       Select bausatzMeta

            ' Remove is the LINQ to XML extension that detaches every matched element from its
            ' parent; if nothing matches, nothing is removed.
            MetaList.Remove()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub


End Module
