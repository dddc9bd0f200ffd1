''' <summary>
''' Holds one order proposal's display data as strings: its name, creation date, position count and
''' file path. The constructor sets all four values once, and read-only properties expose them. The
''' values are stored exactly as passed, with no parsing or checking, so the date and count may be
''' any text.
''' </summary>
Public Class RowBestellvorschlag
    Private _name As String
    Private _erstellungsdatum As String
    Private _anzahlPositionen As String
    Private _dateipfad As String

    Public Sub New(ByVal Name As String, ByVal Erstellungsdatum As String, ByVal AnzahlPositionen As String, ByVal dateipfad As String)
        _name = Name
        _erstellungsdatum = Erstellungsdatum
        _anzahlPositionen = AnzahlPositionen
        _dateipfad = dateipfad
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return _name
        End Get
    End Property

    Public ReadOnly Property Erstellungsdatum() As String
        Get
            Return _erstellungsdatum
        End Get
    End Property

    Public ReadOnly Property AnzahlPositionen() As String
        Get
            Return _anzahlPositionen
        End Get
    End Property

    Public ReadOnly Property DateiPfad() As String
        Get
            Return _dateipfad
        End Get
    End Property
End Class
