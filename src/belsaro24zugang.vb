''' <summary>
''' Holds one customer's portal login. The constructor fixes all fields, and afterwards only
''' Userpass can be changed.
''' </summary>
Public Class belsaro24zugang
    ''' <summary>
    ''' Each field holds exactly what the constructor received; nothing here trims, checks or
    ''' derives the values.
    ''' </summary>
    Private _username As String
    Private _userpass As String
    Private _customerId As String
    Private _name As String
    Private _companycode As String

    ''' <summary>
    ''' Arguments are stored without validation, so Nothing or empty strings pass straight through
    ''' to the matching properties.
    ''' </summary>
    Public Sub New(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal Name As String, ByVal companycode As String)
        Me._username = Username
        Me._userpass = Userpass
        Me._customerId = CustomerId
        Me._name = Name
        Me._companycode = companycode
    End Sub

    Public ReadOnly Property Username() As String
        Get
            Return _username
        End Get
    End Property
    ''' <summary>
    ''' A set replaces the stored value outright, so every later read returns the new value and the
    ''' constructor's value is not kept.
    ''' </summary>
    Public Property Userpass() As String
        Get
            Return _userpass
        End Get
        Set(ByVal value As String)
            _userpass = value
        End Set
    End Property
    Public ReadOnly Property CustomerId() As String
        Get
            Return _customerId
        End Get
    End Property
    Public ReadOnly Property Name() As String
        Get
            Return _name
        End Get
    End Property
    Public ReadOnly Property Companycode() As String
        Get
            Return _companycode
        End Get
    End Property

End Class
