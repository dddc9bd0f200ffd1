''' <summary>
''' Holds one assortment's number, name and path, plus an optional catalog path and last-update
''' text, all as strings set once by a constructor and exposed only through read-only properties.
''' </summary>
Public Class Sortimentenauflistung

    Private _Sortimentsnummer As String
    Private _Name As String
    Private _Pfad As String
    Private _KatalogPfad As String
    ''' <summary>
    ''' The last update is kept as plain text, and nothing here parses or checks it as a date.
    ''' </summary>
    Private _letzteAktualisierung As String

    Sub New(ByVal Sortimentsnummer As String, ByVal Name As String, ByVal Pfad As String)
        _Sortimentsnummer = Sortimentsnummer
        _Name = Name
        _Pfad = Pfad
        ' The three-argument form sets the catalog path and last update to empty strings, not
        ' Nothing, so those properties return a non-null value.
        _KatalogPfad = String.Empty
        _letzteAktualisierung = String.Empty
    End Sub

    Sub New(ByVal Sortimentsnummer As String, ByVal Name As String, ByVal Pfad As String, ByVal KatalogPfad As String, ByVal LetzteAktualisierung As String)
        _Sortimentsnummer = Sortimentsnummer
        _Name = Name
        _Pfad = Pfad
        _KatalogPfad = KatalogPfad
        _letzteAktualisierung = LetzteAktualisierung
    End Sub


    Public ReadOnly Property Sortimentsnummer() As String
        Get
            Return _Sortimentsnummer
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return _Name
        End Get
    End Property

    Public ReadOnly Property Pfad() As String
        Get
            Return _Pfad
        End Get
    End Property

    Public ReadOnly Property KatalogPfad() As String
        Get
            Return _KatalogPfad
        End Get
    End Property

    Public ReadOnly Property LetzteAktualisierung() As String
        Get
            Return _letzteAktualisierung
        End Get
    End Property
End Class
