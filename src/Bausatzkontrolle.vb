''' <summary>
''' Holds one kit name together with two flags, found and load, which both constructors set to
''' False; the parameterless constructor sets the name to an empty string. Each value can be read
''' and written freely through its property, and nothing in the class links the flags to each other
''' or to the name.
''' </summary>
Public Class Bausatzkontrolle
    Dim _bausatzname As String
    Dim _bausatzgefunden As Boolean = False
    Dim _bausatzladen As Boolean = False

    Public Sub New()
        _bausatzgefunden = False
        _bausatzladen = False
        _bausatzname = String.Empty
    End Sub

    Public Sub New(ByVal Bausatzname As String)
        _bausatzgefunden = False
        _bausatzladen = False
        _bausatzname = Bausatzname
    End Sub


    Public Property Bausatzname() As String
        Get
            Return _bausatzname
        End Get
        Set(ByVal value As String)
            _bausatzname = value
        End Set
    End Property

    Public Property Bausatzgefunden() As Boolean
        Get
            Return _bausatzgefunden
        End Get
        Set(ByVal value As Boolean)
            _bausatzgefunden = value
        End Set
    End Property

    Public Property Bausatzladen() As Boolean
        Get
            Return _bausatzladen
        End Get
        Set(ByVal value As Boolean)
            _bausatzladen = value
        End Set
    End Property
End Class
