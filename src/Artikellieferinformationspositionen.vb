''' <summary>
''' Holds one delivery-availability entry, a quantity with its date, as kept in Artikel's list; a
''' new entry starts with zero quantity and the same fixed early date Artikel uses.
''' </summary>
Public Class Artikellieferinformationspositionen

    Dim _LieferbareMenge As Double
    Dim _Lieferdatum As Date

    Public Sub New()
        _LieferbareMenge = 0.0
        _Lieferdatum = New Date(1900, 1, 1)

    End Sub
    Property LieferbareMenge() As Double
        Get
            Return _LieferbareMenge
        End Get
        Set(ByVal value As Double)
            _LieferbareMenge = value
        End Set
    End Property
    Property Lieferdatum() As Date
        Get
            Return _Lieferdatum
        End Get
        Set(ByVal value As Date)
            _Lieferdatum = value
        End Set
    End Property
End Class
