''' <summary>
''' Holds one article's order data: name, quantity and unit, supplier and producer article numbers,
''' EAN and group. Its identity comes from a fresh GUID or from an ID the caller passes. After
''' construction only GruppenID, Menge and Tag can change.
''' </summary>
Public Class BausatzArtikel

    Private _id As String
    Private _name As String
    Private _mngEh As String
    Private _lan As String
    Private _pan As String
    Private _ean As String
    Private _grpId As String
    Private _mng As Double

    Private _tag As Object

    Public Sub New(ByVal Name As String, ByVal Menge As Double, ByVal Mengeneinheit As String, ByVal Lieferantenartikelnummer As String, ByVal Produzentenartikelnummer As String, ByVal EAN As String, ByVal GruppenID As String)
        ' Each instance built this way gets a new GUID string, so two articles with equal data
        ' still have different IDs.
        _id = System.Guid.NewGuid.ToString
        _name = Name
        _mng = Menge
        _mngEh = Mengeneinheit
        _lan = Lieferantenartikelnummer
        _pan = Produzentenartikelnummer
        _ean = EAN
        _grpId = GruppenID
    End Sub

    ''' <summary>
    ''' Keeps the caller's ID instead of a GUID; no value is checked, so several instances may share
    ''' an ID.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal Menge As Double, ByVal Mengeneinheit As String, ByVal Lieferantenartikelnummer As String, ByVal Produzentenartikelnummer As String, ByVal EAN As String, ByVal GruppenID As String, ByVal ArtikelID As String)
        ' Mit ArtikelID ist es nur noch möglich über die Liste selektiert Artikel mutmaslich zu bestellen
        ' Erst wenn mit der ArtikelID die LieferantenArtikelnummer und ProduzentenArtikelnummer übergeben wurden kann bestellt werden.
        _id = ArtikelID
        _name = Name
        _mng = Menge
        _mngEh = Mengeneinheit
        _lan = Lieferantenartikelnummer
        _pan = Produzentenartikelnummer
        _ean = EAN
        _grpId = GruppenID
    End Sub

    ''' <summary>
    ''' Read-only, so an article keeps the ID it was built with.
    ''' </summary>
    Public ReadOnly Property ID As String
        Get
            Return _id
        End Get
    End Property

    Public ReadOnly Property Name As String
        Get
            Return _name
        End Get
    End Property

    Public ReadOnly Property Mengeneinheit As String
        Get
            Return _mngEh
        End Get
    End Property

    Public ReadOnly Property LieferantenArtikelnummer As String
        Get
            Return _lan
        End Get
    End Property

    Public ReadOnly Property ProduzentenArtikelnummer As String
        Get
            Return _pan
        End Get
    End Property

    Public ReadOnly Property EAN As String
        Get
            Return _ean
        End Get
    End Property

    Public Property GruppenID As String

        Get
            Return _grpId
        End Get
        Set(value As String)
            _grpId = value
        End Set
    End Property


    ''' <summary>
    ''' Settable, unlike the numbers and the unit, so the quantity of an existing article can
    ''' change.
    ''' </summary>
    Public Property Menge As Double
        Get
            Return _mng
        End Get
        Set(ByVal value As Double)
            _mng = value
        End Set
    End Property

    ''' <summary>
    ''' Neither constructor sets it, so it is Nothing until a caller stores an object; the class
    ''' never reads it.
    ''' </summary>
    Public Property Tag As Object
        Get
            Return _tag
        End Get
        Set(ByVal value As Object)
            _tag = value
        End Set
    End Property

End Class
