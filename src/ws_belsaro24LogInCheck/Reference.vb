' Wraps one remote SOAP operation, loginSuccessful, which sends one XML string and returns one
' string, either as a blocking call or as a background call that reports through a completion
' event. The endpoint comes from application settings when the client is built. The Url and
' UseDefaultCredentials properties share a flag: default credentials that were switched on
' automatically for a localhost endpoint on a high port are switched off again when the endpoint
' moves elsewhere, unless a caller set them on purpose. A background call runs from
' loginSuccessfulAsync through the base InvokeAsync to OnloginSuccessfulOperationCompleted, which
' wraps the outcome in loginSuccessfulCompletedEventArgs and raises loginSuccessfulCompleted.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro24LogInCheck
    
    ''' <summary>
    ''' Transport, SOAP serialization and tracking of background calls all come from
    ''' SoapHttpClientProtocol; this class adds only the operation and its endpoint and credential
    ''' defaults.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="logincheckSoapBinding", [Namespace]:="http://ws.shopservice.example//logincheck/services/logincheck")>  _
    Public Class LogincheckService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback, created on the first background call and reused by every later one.
        ''' </summary>
        Private loginSuccessfulOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the credential setting is still the automatic localhost choice; while
        ''' it is False, the Url setter may clear default credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.BelriLin_ws_belsaro24LogInCheck_LogincheckService
            ' The Url assignment above went through the shadowed setter, so this check sees the
            ' configured endpoint.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Reset after the assignment, because the shadowed UseDefaultCredentials setter
                ' marks the flag True, and this automatic choice must stay open to a later Url
                ' change.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting endpoint fixes the credential setting, so later Url changes
                ' leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: with the flag False, moving from localhost port 8080 to another host
                ' clears default credentials; moving between two high localhost ports, or any move
                ' after an explicit assignment, leaves them unchanged.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored whether or not credentials were touched.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, counts as explicit and stops the Url
                ' setter from ever changing credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event loginSuccessfulCompleted As loginSuccessfulCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function loginSuccessful(ByVal xml As String) As <System.Xml.Serialization.XmlElementAttribute("loginSuccessfulReturn")> String
            ' Blocks until the server answers. Invoke sends xml as the only request part and
            ' returns the response parts, of which element 0 is the loginSuccessfulReturn string.
            ' SOAP faults and HTTP failures surface as exceptions.
            Dim results() As Object = Me.Invoke("loginSuccessful", New Object() {xml})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub loginSuccessfulAsync(ByVal xml As String)
            Me.loginSuccessfulAsync(xml, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub loginSuccessfulAsync(ByVal xml As String, ByVal userState As Object)
            ' Lazy creation keeps a single delegate instance for all calls.
            If (Me.loginSuccessfulOperationCompleted Is Nothing) Then
                Me.loginSuccessfulOperationCompleted = AddressOf Me.OnloginSuccessfulOperationCompleted
            End If
            ' Returns at once. The base class later posts the outcome to the callback on the
            ' synchronization context that was current at this call, and userState is the token
            ' that CancelAsync matches.
            Me.InvokeAsync("loginSuccessful", New Object() {xml}, Me.loginSuccessfulOperationCompleted, userState)
        End Sub
        
        Private Sub OnloginSuccessfulOperationCompleted(ByVal arg As Object)
            ' loginSuccessfulCompletedEvent is the hidden delegate field behind the event; with no
            ' subscribers, the outcome is dropped.
            If (Not (Me.loginSuccessfulCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed along so that the args' Result can rethrow them
                ' instead of returning a value.
                RaiseEvent loginSuccessfulCompleted(Me, New loginSuccessfulCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels only the pending call that was started with an equal userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an address as local only when its host is localhost, in any letter case, and its
        ''' port is 1024 or above: localhost on port 8080 gives True, while localhost on the default
        ''' port 80 or any other host gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' No address means no endpoint, so it cannot be local.
                Return false
            End If
            ' A relative or malformed address throws UriFormatException here, which leaves the
            ' constructor or the Url setter by exception.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class loginSuccessfulCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response parts of the finished call; element 0 holds the returned string.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, so Result never yields a value from
                ' such a call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub loginSuccessfulCompletedEventHandler(ByVal sender As Object, ByVal e As loginSuccessfulCompletedEventArgs)
    
End Namespace
