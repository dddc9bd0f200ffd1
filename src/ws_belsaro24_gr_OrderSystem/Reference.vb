' Wraps two SOAP operations of a remote order service: one submits an order and one looks up a
' customer id. Each can be called blocking or asynchronously with a completion event. Blocking
' calls pass their arguments to the base protocol's Invoke and return the first result as a
' string. Asynchronous calls go through InvokeAsync with a cached callback that turns the
' framework's completion data into a typed event argument. The Url and UseDefaultCredentials
' properties share a flag, so default credentials switched on for a local endpoint at construction
' are switched off again when the address moves elsewhere, unless a caller set them explicitly.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro24_gr_OrderSystem
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="orderSystemGriechenlandSoap", [Namespace]:="http://ws.example/Griechenland/orderSystemGriechenland")>  _
    Public Class orderSystemGriechenland
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first asynchronous order call and reused afterwards, so every InvokeAsync
        ''' for this operation gets the same delegate.
        ''' </summary>
        Private addOrderVersion1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Created lazily by getCustomerIdAsync, like the order callback above.
        ''' </summary>
        Private getCustomerIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials are on because the constructor found a local
        ''' endpoint. Any assignment through UseDefaultCredentials sets it true, which stops the Url
        ''' setter from changing the credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigning through the shadowing Url property rather than MyBase keeps the credential
            ' rule in one place; the check below then tests the address just set.
            Me.Url = My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_belsaro24_gr_OrderSystem_orderSystemGriechenland
            ' Example: host localhost on port 8080 counts as local and gets default credentials;
            ' the same host on port 80, or any other host name, takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Reset after the line above, because setting UseDefaultCredentials through the
                ' property marks it explicit; left true, the credentials would survive a later
                ' move to a remote address.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local start counts as explicit, so later Url changes never alter the
                ' credential setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three hold: the current address is
                ' local, they were switched on implicitly, and the new address is not local.
                ' Writing MyBase directly keeps the flag false. Example: moving from localhost
                ' port 8080 to a remote host turns them off; moving between two local ports keeps
                ' them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored after the check, because the check compares the old address with the new
                ' one.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, shields the setting from the Url
                ' setter's automatic change.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event addOrderVersion1Completed As addOrderVersion1CompletedEventHandler
        
        Public Event getCustomerIdCompleted As getCustomerIdCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/Griechenland/orderSystemGriechenland/addO"& _ 
            "rderVersion1", RequestNamespace:="http://ws.example/Griechenland/orderSystemGriechenland", ResponseNamespace:="http://ws.example/Griechenland/orderSystemGriechenland", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addOrderVersion1(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String) As String
            ' The array order must match this method's parameter order, because the framework
            ' serializes the values by position against its signature; results(0) holds the
            ' service's string return value.
            Dim results() As Object = Me.Invoke("addOrderVersion1", New Object() {Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub addOrderVersion1Async(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String)
            ' Passes Nothing as userState, so handlers see Nothing in UserState and cannot tell
            ' this call from others started the same way.
            Me.addOrderVersion1Async(Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList, Nothing)
        End Sub
        
        Public Overloads Sub addOrderVersion1Async(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String, ByVal userState As Object)
            If (Me.addOrderVersion1OperationCompleted Is Nothing) Then
                Me.addOrderVersion1OperationCompleted = AddressOf Me.OnaddOrderVersion1OperationCompleted
            End If
            ' Returns at once. The framework later calls the cached callback with
            ' InvokeCompletedEventArgs, and the userState given here comes back in the event and
            ' is the key CancelAsync uses.
            Me.InvokeAsync("addOrderVersion1", New Object() {Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList}, Me.addOrderVersion1OperationCompleted, userState)
        End Sub
        
        Private Sub OnaddOrderVersion1OperationCompleted(ByVal arg As Object)
            ' addOrderVersion1CompletedEvent is the hidden field behind the event; with no
            ' subscribers the completion data is dropped.
            If (Not (Me.addOrderVersion1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through so that the event argument's Result can
                ' throw instead of returning a missing value.
                RaiseEvent addOrderVersion1Completed(Me, New addOrderVersion1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/Griechenland/orderSystemGriechenland/getCu"& _ 
            "stomerId", RequestNamespace:="http://ws.example/Griechenland/orderSystemGriechenland", ResponseNamespace:="http://ws.example/Griechenland/orderSystemGriechenland", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomerId(ByVal Username As String, ByVal Userpass As String) As String
            ' The same positional rule applies: both values must stay in parameter order, and
            ' results(0) is the returned id as a string.
            Dim results() As Object = Me.Invoke("getCustomerId", New Object() {Username, Userpass})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCustomerIdAsync(ByVal Username As String, ByVal Userpass As String)
            Me.getCustomerIdAsync(Username, Userpass, Nothing)
        End Sub
        
        Public Overloads Sub getCustomerIdAsync(ByVal Username As String, ByVal Userpass As String, ByVal userState As Object)
            If (Me.getCustomerIdOperationCompleted Is Nothing) Then
                Me.getCustomerIdOperationCompleted = AddressOf Me.OngetCustomerIdOperationCompleted
            End If
            ' The userState comes back in getCustomerIdCompletedEventArgs.UserState and can be
            ' passed to CancelAsync to stop this call.
            Me.InvokeAsync("getCustomerId", New Object() {Username, Userpass}, Me.getCustomerIdOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCustomerIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCustomerIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCustomerIdCompleted(Me, New getCustomerIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only forwards to the base method; userState must be the value given to an Async overload
        ''' for the call to cancel.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides by host name and port only: true for host localhost, compared without case, on
        ''' port 1024 or above; Nothing or empty gives false.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw UriFormatException,
            ' which surfaces in the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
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
    Public Class addOrderVersion1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the framework's result array for the completed call; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled: the base class wraps Error in a
                ' TargetInvocationException or throws InvalidOperationException on cancel.
                ' Handlers should check Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCustomerIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Same guard as the order result: reading Result after a failed or cancelled call
                ' throws.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub addOrderVersion1CompletedEventHandler(ByVal sender As Object, ByVal e As addOrderVersion1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCustomerIdCompletedEventHandler(ByVal sender As Object, ByVal e As getCustomerIdCompletedEventArgs)
    
End Namespace
