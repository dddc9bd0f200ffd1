''' <summary>
''' Pairs a display text with an output value, both initially empty.
''' </summary>
Public Class anzeigeWert
    Public anzeigewert As String
    Public ausgabewert As String

    Sub New()
        anzeigewert = String.Empty
        ausgabewert = String.Empty
    End Sub


End Class
