''' <summary>
''' Holds one side-part record made of an id, a belsaroArtikelnummer, a side length given as
''' description, value and count, and a picture Uri. No field has an initializer, so every property
''' returns Nothing until it is set. Values are stored and returned without checks.
''' </summary>
Public Class innenfensterbankSeitenteil

    Private _id As String
    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = value
        End Set
    End Property

    Private _belsaroArtikelnummer As String
    Public Property belsaroArtikelnummer() As String
        Get
            Return _belsaroArtikelnummer
        End Get
        Set(ByVal value As String)
            _belsaroArtikelnummer = value
        End Set
    End Property

    Private _seitenlaengebeschreibung As String
    Public Property seitenlaengebeschreibung() As String
        Get
            Return _seitenlaengebeschreibung
        End Get
        Set(ByVal value As String)
            _seitenlaengebeschreibung = value
        End Set
    End Property

    ''' <summary>
    ''' The length value is text, unlike the Integer length bounds in Innenfensterbank, so any
    ''' comparison or arithmetic needs conversion by the caller.
    ''' </summary>
    Private _seitenlaengewert As String
    Public Property seitenlaengewert() As String
        Get
            Return _seitenlaengewert
        End Get
        Set(ByVal value As String)
            _seitenlaengewert = value
        End Set
    End Property

    ''' <summary>
    ''' The count is stored as text as well, so no numeric range or zero check happens here.
    ''' </summary>
    Private _seitenlaengenanzahl As String
    Public Property seitenlaengenanzahl() As String
        Get
            Return _seitenlaengenanzahl
        End Get
        Set(ByVal value As String)
            _seitenlaengenanzahl = value
        End Set
    End Property

    Private _bildUrl As Uri
    ''' <summary>
    ''' The initial value, Nothing, is replaced by whatever is assigned, Nothing included.
    ''' </summary>
    Public Property bildUrl() As Uri
        Get
            Return _bildUrl
        End Get
        Set(ByVal value As Uri)
            _bildUrl = value
        End Set
    End Property

End Class
