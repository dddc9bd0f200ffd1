''' <summary>
''' Holds one pair of strings, Datenbankfeld and Dateifeld, filled by the two-argument constructor
''' or the properties; both begin as empty strings.
''' </summary>
Public Class zusammengefuerte
    Dim _datenbankfeld As String = String.Empty
    Dim _dateifeld As String = String.Empty

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Stores both arguments as given without any check, so passing Nothing here replaces the empty
    ''' default.
    ''' </summary>
    Public Sub New(ByVal Datenbankfeld As String, ByVal Dateifeld As String)
        _datenbankfeld = Datenbankfeld
        _dateifeld = Dateifeld
    End Sub

    Public Property Datenbankfeld() As String
        Set(ByVal value As String)
            _datenbankfeld = value
        End Set
        Get
            Return _datenbankfeld
        End Get
    End Property

    Public Property Dateifeld() As String
        Set(ByVal value As String)
            _dateifeld = value
        End Set
        Get
            Return _dateifeld
        End Get
    End Property

End Class
