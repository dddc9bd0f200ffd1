''' <summary>
''' Describes one group in a tree through its own GROUP_ID and a PARENT_ID, together with a name, an
''' integer sort position and a picture URL. Three constructors build it with defaults, from four
''' text values, or from those four plus the picture URL. The order value arrives as text and is
''' converted only when it is numeric.
''' </summary>
Public Class fssGroup
    Private _GROUP_ID As String = String.Empty
    Private _GROUP_NAME As String = String.Empty
    Private _PARENT_ID As String = String.Empty
    Private _GROUP_ORDER As Integer = 0
    Private _GROUP_PIC_URL As String = String.Empty
    Public Sub New()
        _GROUP_ID = String.Empty

        _GROUP_NAME = String.Empty

        _PARENT_ID = String.Empty

        _GROUP_ORDER = 0
        _GROUP_PIC_URL = String.Empty
    End Sub
    ''' <summary>
    ''' The picture URL stays empty with this overload.
    ''' </summary>
    Public Sub New(ByVal GROUP_ID As String, ByVal GROUP_NAME As String, ByVal PARENT_ID As String, ByVal GROUP_ORDER As String)
        _GROUP_ID = GROUP_ID

        _GROUP_NAME = GROUP_NAME

        _PARENT_ID = PARENT_ID

        ' Numeric text is converted implicitly to Integer and anything else stores 0, so "3" gives
        ' 3 and "x" gives 0. Numeric text outside the Integer range passes IsNumeric but throws
        ' during the conversion.
        If IsNumeric(GROUP_ORDER) Then
            _GROUP_ORDER = GROUP_ORDER
        Else
            _GROUP_ORDER = 0

        End If
        _GROUP_PIC_URL = String.Empty
    End Sub
    ''' <summary>
    ''' Same as the four-argument constructor, except that GROUP_PIC_URL is taken from the argument
    ''' instead of being left empty.
    ''' </summary>
    Public Sub New(ByVal GROUP_ID As String, ByVal GROUP_NAME As String, ByVal PARENT_ID As String, ByVal GROUP_ORDER As String, ByVal GROUP_PIC_URL As String)
        _GROUP_ID = GROUP_ID

        _GROUP_NAME = GROUP_NAME

        _PARENT_ID = PARENT_ID

        If IsNumeric(GROUP_ORDER) Then
            _GROUP_ORDER = GROUP_ORDER
        Else
            _GROUP_ORDER = 0

        End If
        _GROUP_PIC_URL = GROUP_PIC_URL
    End Sub

    Public Property GROUP_ID() As String
        Get
            Return _GROUP_ID
        End Get
        Set(ByVal value As String)
            _GROUP_ID = value
        End Set
    End Property
    Public Property GROUP_NAME() As String
        Get
            Return _GROUP_NAME
        End Get
        Set(ByVal value As String)
            _GROUP_NAME = value
        End Set
    End Property
    Public Property PARENT_ID() As String
        Get
            Return _PARENT_ID
        End Get
        Set(ByVal value As String)
            _PARENT_ID = value
        End Set
    End Property
    Public Property GROUP_ORDER() As Integer
        Get
            Return _GROUP_ORDER
        End Get
        Set(ByVal value As Integer)
            _GROUP_ORDER = value
        End Set
    End Property
    Public Property GROUP_PIC_URL() As String
        Get
            Return _GROUP_PIC_URL
        End Get
        Set(ByVal value As String)
            _GROUP_PIC_URL = value
        End Set
    End Property
End Class
