''' <summary>
''' Holds the attributes of one window sill record as plain read-write properties. These are
''' identifiers, type and colour each as a description/value pair, length bounds as integers,
''' ausladung as text and a picture Uri. No property validates its value or depends on another
''' property, so each getter returns exactly what its setter last stored, or the initial value if
''' nothing was stored.
''' </summary>
Public Class Innenfensterbank
    'id
    Private _id As String
    ''' <summary>
    ''' _id has no initializer, so id returns Nothing until it is set, while every other text
    ''' property in this class starts as an empty string.
    ''' </summary>
    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = value
        End Set
    End Property

    'vbhartikelnummer
    Private _vbhartikelnummer As String = String.Empty
    Public Property vbhartikelnummer() As String
        Get
            Return _vbhartikelnummer
        End Get
        Set(ByVal value As String)
            _vbhartikelnummer = value
        End Set
    End Property

    'fertigungsnummer
    Private _fertigungsnummer As String = String.Empty
    Public Property fertigungsnummer() As String
        Get
            Return _fertigungsnummer
        End Get
        Set(ByVal value As String)
            _fertigungsnummer = value
        End Set
    End Property

    'typbeschreibung
    Private _typBeschreibung As String = String.Empty
    Public Property typBeschreibung() As String
        Get
            Return _typBeschreibung
        End Get
        Set(ByVal value As String)
            _typBeschreibung = value
        End Set
    End Property

    'typWert
    Private _typWert As String = String.Empty
    Public Property typWert() As String
        Get
            Return _typWert
        End Get
        Set(ByVal value As String)
            _typWert = value
        End Set
    End Property

    'farbeBeschreibung
    Private _farbeBeschreibung As String = String.Empty
    Public Property farbeBeschreibung() As String
        Get
            Return _farbeBeschreibung
        End Get
        Set(ByVal value As String)
            _farbeBeschreibung = value
        End Set
    End Property

    'farbeWert
    Private _farbeWert As String = String.Empty
    Public Property farbeWert() As String
        Get
            Return _farbeWert
        End Get
        Set(ByVal value As String)
            _farbeWert = value
        End Set
    End Property

    'mindestlaenge
    Private _mindestlaenge As Integer = 0
    ''' <summary>
    ''' The two length bounds start at 0 and both setters accept any Integer, so any rule that
    ''' mindestlaenge must not exceed maximallaenge has to be kept by the caller.
    ''' </summary>
    Public Property mindestlaenge() As Integer
        Get
            Return _mindestlaenge
        End Get
        Set(ByVal value As Integer)
            _mindestlaenge = value
        End Set
    End Property

    'maximallaenge
    Private _maximallaenge As Integer = 0
    Public Property maximallaenge() As Integer
        Get
            Return _maximallaenge
        End Get
        Set(ByVal value As Integer)
            _maximallaenge = value
        End Set
    End Property

    'ausladung
    Private _ausladung As String = String.Empty
    ''' <summary>
    ''' ausladung is kept as text, unlike the two Integer length bounds, so no numeric parsing or
    ''' range check happens here.
    ''' </summary>
    Public Property ausladung() As String
        Get
            Return _ausladung
        End Get
        Set(ByVal value As String)
            _ausladung = value
        End Set
    End Property


    'url für das Bild zu der Fensterbank
    Private _bildUrl As New Uri(String.Empty, UriKind.Relative)
    ''' <summary>
    ''' The backing field is built as a relative Uri when the object is constructed, so the getter
    ''' returns an object rather than Nothing before any assignment. After Nothing is assigned, the
    ''' getter returns Nothing.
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
