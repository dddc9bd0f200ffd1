''' <summary>
''' Holds one media reference as three text fields, type, source and purpose. Each starts empty and
''' is stored exactly as given. fssArticle keeps a list of these.
''' </summary>
Public Class fssMime
    Private _MIME_TYPE As String = String.Empty
   
    Private _MIME_SOURCE As String = String.Empty
   
    Private _MIME_PURPOSE As String = String.Empty
    ''' <summary>
    ''' Re-sets the same empty defaults that the field initializers already give, so no field is
    ''' ever Nothing right after construction.
    ''' </summary>
    Public Sub New()
        _MIME_TYPE = String.Empty

        _MIME_SOURCE = String.Empty

        _MIME_PURPOSE = String.Empty

    End Sub

    Public Property MIME_TYPE() As String
        Get
            Return _MIME_TYPE
        End Get
        Set(ByVal value As String)
            _MIME_TYPE = value
        End Set
    End Property
    Public Property MIME_SOURCE() As String
        Get
            Return _MIME_SOURCE
        End Get
        Set(ByVal value As String)
            _MIME_SOURCE = value
        End Set
    End Property
    Public Property MIME_PURPOSE() As String
        Get
            Return _MIME_PURPOSE
        End Get
        Set(ByVal value As String)
            _MIME_PURPOSE = value
        End Set
    End Property
End Class
