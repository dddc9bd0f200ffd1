''' <summary>
''' One named feature value with an Integer position FORDER. All fields start empty or at 0 and are
''' stored unchecked. fssArticle keeps a list of these.
''' </summary>
Public Class fssfeature

    Private _FNAME As String = String.Empty

    Private _FVALUE As String = String.Empty
    Private _FORDER As Integer = 0

    Public Sub New()
        _FNAME = String.Empty


        _FVALUE = String.Empty

        _FORDER = 0
    End Sub

    Public Property FNAME() As String
        Get
            Return _FNAME
        End Get
        Set(ByVal value As String)
            _FNAME = value
        End Set
    End Property

    Public Property FVALUE() As String
        Get
            Return _FVALUE
        End Get
        Set(ByVal value As String)
            _FVALUE = value
        End Set
    End Property

    ''' <summary>
    ''' FORDER is an Integer, unlike the text PRODUCT_ORDER in fssArticle, so its values compare
    ''' numerically rather than as strings.
    ''' </summary>
    Public Property FORDER() As Integer
        Get
            Return _FORDER
        End Get
        Set(ByVal value As Integer)
            _FORDER = value
        End Set
    End Property

End Class
