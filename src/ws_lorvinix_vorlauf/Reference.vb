' Calls the remote SOAP operation VorlaufEmailVersenden either synchronously or asynchronously,
' reporting the asynchronous outcome through an event. The constructor takes the endpoint from
' application settings. When that endpoint is a localhost address on port 1024 or above, it turns
' on default credentials. The shadowed Url and UseDefaultCredentials properties share a flag, so
' that moving from such a local address to a non-local one drops those credentials unless a caller
' set them deliberately. Asynchronous calls hand a lazily created callback to InvokeAsync, which
' wraps the invocation result in VorlaufEmailVersendenCompletedEventArgs.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_lorvinix_vorlauf
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="mailSystemVorlaufSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class mailSystemVorlauf
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first asynchronous call and reused afterwards, so every later call passes
        ''' the same delegate instance.
        ''' </summary>
        Private VorlaufEmailVersendenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller chose the credentials or the starting address was not local; only
        ''' while it is False may the Url setter switch default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_lorvinix_vorlauf_mailSystemVorlauf
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: starting from a localhost address on port 8080 with the flag False,
                ' setting a remote address turns default credentials off, while setting a
                ' localhost address on port 9000 leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Recording the choice as explicit stops the Url setter from overriding it later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event VorlaufEmailVersendenCompleted As VorlaufEmailVersendenCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VorlaufEmailVersenden", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VorlaufEmailVersenden(ByVal Kundennummer As String, ByVal EmpfangsAdresse As String, ByVal Ansprechpartner As String, ByVal Artikel As String, ByVal EmailFormat As String, ByVal Ueberschrift As String) As String
            ' Sends the six arguments in this order as the request parameters; element 0 of the
            ' reply array is the operation's string return value.
            Dim results() As Object = Me.Invoke("VorlaufEmailVersenden", New Object() {Kundennummer, EmpfangsAdresse, Ansprechpartner, Artikel, EmailFormat, Ueberschrift})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub VorlaufEmailVersendenAsync(ByVal Kundennummer As String, ByVal EmpfangsAdresse As String, ByVal Ansprechpartner As String, ByVal Artikel As String, ByVal EmailFormat As String, ByVal Ueberschrift As String)
            Me.VorlaufEmailVersendenAsync(Kundennummer, EmpfangsAdresse, Ansprechpartner, Artikel, EmailFormat, Ueberschrift, Nothing)
        End Sub
        
        Public Overloads Sub VorlaufEmailVersendenAsync(ByVal Kundennummer As String, ByVal EmpfangsAdresse As String, ByVal Ansprechpartner As String, ByVal Artikel As String, ByVal EmailFormat As String, ByVal Ueberschrift As String, ByVal userState As Object)
            If (Me.VorlaufEmailVersendenOperationCompleted Is Nothing) Then
                Me.VorlaufEmailVersendenOperationCompleted = AddressOf Me.OnVorlaufEmailVersendenOperationCompleted
            End If
            Me.InvokeAsync("VorlaufEmailVersenden", New Object() {Kundennummer, EmpfangsAdresse, Ansprechpartner, Artikel, EmailFormat, Ueberschrift}, Me.VorlaufEmailVersendenOperationCompleted, userState)
        End Sub
        
        Private Sub OnVorlaufEmailVersendenOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the invocation result is simply dropped and no argument object
            ' is built.
            If (Not (Me.VorlaufEmailVersendenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VorlaufEmailVersendenCompleted(Me, New VorlaufEmailVersendenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The userState must be the same object given to VorlaufEmailVersendenAsync for the
        ''' matching pending call to be cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: a localhost address on port 8080 counts as local, while the same host
            ' without a port uses 80 and does not; a string that is not an absolute URI makes the
            ' Uri constructor throw UriFormatException.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VorlaufEmailVersendenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result after a failed or cancelled send throws instead of returning the
                ' reply string.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub VorlaufEmailVersendenCompletedEventHandler(ByVal sender As Object, ByVal e As VorlaufEmailVersendenCompletedEventArgs)
    
End Namespace
