''' <summary>
''' Pairs a colour value and description with a seitenkanteWert under an id. All four are text,
''' start as Nothing and are stored unchecked.
''' </summary>
Public Class innenfensterbankseitenteilfarbe

    Private _id As String
    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = value
        End Set
    End Property

    ''' <summary>
    ''' Same name and type as farbeWert in Innenfensterbank, but this one starts as Nothing rather
    ''' than as an empty string.
    ''' </summary>
    Private _farbeWert As String
    Public Property farbeWert() As String
        Get
            Return _farbeWert
        End Get
        Set(ByVal value As String)
            _farbeWert = value
        End Set
    End Property

    Private _farbeBeschreibung As String
    Public Property farbeBeschreibung() As String
        Get
            Return _farbeBeschreibung
        End Get
        Set(ByVal value As String)
            _farbeBeschreibung = value
        End Set
    End Property

    Private _seitenkanteWert As String
    Public Property seitenkanteWert() As String
        Get
            Return _seitenkanteWert
        End Get
        Set(ByVal value As String)
            _seitenkanteWert = value
        End Set
    End Property
End Class
