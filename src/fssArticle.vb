''' <summary>
''' Data holder for one article with supplier and manufacturer identifiers, short and long
''' descriptions and ordering text, plus lists of fssfeature and fssMime entries. Every text field
''' starts empty from its initializer and is set empty again by the constructor. The two lists get
''' no initializer and are created only in the constructor. The properties store and return values
''' without any check or conversion.
''' </summary>
Public Class fssArticle


    Private _SUPPLIER_PID As String = String.Empty


    Private _DESCRIPTION_SHORT As String = String.Empty

    Private _DESCRIPTION_LONG As String = String.Empty

    Private _SUPPLIER_ALT_PID As String = String.Empty

    Private _MANUFACTURER_PID As String = String.Empty

    Private _MANUFACTURER_NAME As String = String.Empty


    Private _MANUFACTURER_TYPE_DESCR As String = String.Empty


    Private _SPECIAL_TREATMENT_CLASS As String = String.Empty


    ''' <summary>
    ''' Kept as text rather than a number, so no numeric parsing happens here, unlike the Integer
    ''' FORDER in fssfeature.
    ''' </summary>
    Private _PRODUCT_ORDER As String = String.Empty


    ''' <summary>
    ''' Created in the constructor, so a new instance has an empty, non-null feature list that
    ''' callers can add to directly.
    ''' </summary>
    Private _FEATURE_List As List(Of fssfeature)

    Private _MIME_List As List(Of fssMime)

    ''' <summary>
    ''' Re-assigns the same empty defaults the field initializers already give. The only new work is
    ''' creating the two lists, which have no initializer.
    ''' </summary>
    Public Sub New()
        _SUPPLIER_PID = String.Empty


        _DESCRIPTION_SHORT = String.Empty

        _DESCRIPTION_LONG = String.Empty

        _SUPPLIER_ALT_PID = String.Empty

        _MANUFACTURER_PID = String.Empty

        _MANUFACTURER_NAME = String.Empty


        _MANUFACTURER_TYPE_DESCR = String.Empty


        _SPECIAL_TREATMENT_CLASS = String.Empty


        _PRODUCT_ORDER = String.Empty


        _FEATURE_List = New List(Of fssfeature)
        _MIME_List = New List(Of fssMime)
    End Sub
    Public Property SUPPLIER_PID() As String
        Get
            Return _SUPPLIER_PID
        End Get
        Set(ByVal value As String)
            _SUPPLIER_PID = value
        End Set
    End Property
    Public Property DESCRIPTION_SHORT() As String
        Get
            Return _DESCRIPTION_SHORT
        End Get
        Set(ByVal value As String)
            _DESCRIPTION_SHORT = value
        End Set
    End Property
    Public Property DESCRIPTION_LONG() As String
        Get
            Return _DESCRIPTION_LONG
        End Get
        Set(ByVal value As String)
            _DESCRIPTION_LONG = value
        End Set
    End Property
    Public Property SUPPLIER_ALT_PID() As String
        Get
            Return _SUPPLIER_ALT_PID
        End Get
        Set(ByVal value As String)
            _SUPPLIER_ALT_PID = value
        End Set
    End Property
    Public Property MANUFACTURER_PID() As String
        Get
            Return _MANUFACTURER_PID
        End Get
        Set(ByVal value As String)
            _MANUFACTURER_PID = value
        End Set
    End Property
    Public Property MANUFACTURER_NAME() As String
        Get
            Return _MANUFACTURER_NAME
        End Get
        Set(ByVal value As String)
            _MANUFACTURER_NAME = value
        End Set
    End Property
    Public Property MANUFACTURER_TYPE_DESCR() As String
        Get
            Return _MANUFACTURER_TYPE_DESCR
        End Get
        Set(ByVal value As String)
            _MANUFACTURER_TYPE_DESCR = value
        End Set
    End Property
    Public Property SPECIAL_TREATMENT_CLASS() As String
        Get
            Return _SPECIAL_TREATMENT_CLASS
        End Get
        Set(ByVal value As String)
            _SPECIAL_TREATMENT_CLASS = value
        End Set
    End Property
    Public Property PRODUCT_ORDER() As String
        Get
            Return _PRODUCT_ORDER
        End Get
        Set(ByVal value As String)
            _PRODUCT_ORDER = value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the stored list itself. The setter replaces the reference, Nothing
    ''' included, so a list held from before no longer reflects what this property returns.
    ''' </summary>
    Public Property FEATURE_List() As List(Of fssfeature)
        Get
            Return _FEATURE_List
        End Get
        Set(ByVal value As List(Of fssfeature))
            _FEATURE_List = value
        End Set
    End Property

    ''' <summary>
    ''' Behaves like FEATURE_List: the getter hands out the stored list, and after Nothing is
    ''' assigned later readers get Nothing instead of a list.
    ''' </summary>
    Public Property MIME_List() As List(Of fssMime)
        Get
            Return _MIME_List
        End Get
        Set(ByVal value As List(Of fssMime))
            _MIME_List = value
        End Set
    End Property

End Class
