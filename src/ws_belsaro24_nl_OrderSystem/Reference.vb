' Wraps a SOAP web service with three operations, addOrderVersion1, addOrderCSVString and
' getCustomerId, each of which takes the caller's user name and password as plain string arguments
' and returns one string. Every operation has a blocking form that calls Invoke and a callback
' form that calls InvokeAsync with a lazily cached delegate. That delegate wraps the raw
' InvokeCompletedEventArgs in an operation-specific args class and raises the matching Completed
' event. The endpoint comes from application settings in the constructor, and the Url and
' UseDefaultCredentials properties share a flag that decides whether leaving a localhost endpoint
' turns the process's default credentials back off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro24_nl_OrderSystem
    
    ''' <summary>
    ''' Client proxy whose base class handles the HTTP transport and XML serialization; the binding
    ''' attribute ties every method below to the named SOAP binding and namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="orderSystemNiederlandeSoap", [Namespace]:="http://orders.example/niederlande/orderSystemNiederlande")>  _
    Public Class orderSystemNiederlande
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback handed to InvokeAsync for addOrderVersion1; it is created on the first async
        ''' call and reused for every later call on this instance.
        ''' </summary>
        Private addOrderVersion1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same lazily created callback, for addOrderCSVString.
        ''' </summary>
        Private addOrderCSVStringOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same lazily created callback, for getCustomerId.
        ''' </summary>
        Private getCustomerIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has chosen the credential mode, or when the initial endpoint was not
        ''' local; while it is False, the Url setter may reset UseDefaultCredentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter, so the local-endpoint check there already runs
            ' during construction.
            Me.Url = My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_belsaro24_nl_OrderSystem_orderSystemNiederlande
            ' A local endpoint gets default credentials automatically. The flag is cleared after
            ' the property assignment because the shadowed UseDefaultCredentials setter has just
            ' set it to True; swapping these two lines would lock default credentials on even
            ' after moving to a remote URL.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local starting URL the credential mode is treated as chosen, so later
                ' Url changes never alter UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can undo the automatic credential
        ''' choice made in the constructor.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the credential mode was set on purpose.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per addOrderVersion1Async call when the request finishes, fails or is
        ''' cancelled; handlers receive this proxy as sender.
        ''' </summary>
        Public Event addOrderVersion1Completed As addOrderVersion1CompletedEventHandler
        
        Public Event addOrderCSVStringCompleted As addOrderCSVStringCompletedEventHandler
        
        Public Event getCustomerIdCompleted As getCustomerIdCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal, wrapped: the parameter names become the child element names of the
        ''' request element, so renaming a parameter changes the message sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://orders.example/niederlande/orderSystemNiederlande/addOrderVersion1", RequestNamespace:="http://orders.example/niederlande/orderSystemNiederlande", ResponseNamespace:="http://orders.example/niederlande/orderSystemNiederlande", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addOrderVersion1(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String) As String
            ' The array order must match the parameter order of this method, because Invoke maps
            ' positions to the method's parameter list by the operation name given.
            Dim results() As Object = Me.Invoke("addOrderVersion1", New Object() {Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList})
            ' Element 0 holds the SOAP return value; a missing value stays Nothing after the cast.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the call cannot be singled out later through
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub addOrderVersion1Async(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String)
            Me.addOrderVersion1Async(Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList, Nothing)
        End Sub
        
        Public Overloads Sub addOrderVersion1Async(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String, ByVal userState As Object)
            ' Builds the callback only once so repeated calls share one delegate.
            If (Me.addOrderVersion1OperationCompleted Is Nothing) Then
                Me.addOrderVersion1OperationCompleted = AddressOf Me.OnaddOrderVersion1OperationCompleted
            End If
            ' Returns at once; the outcome, including any fault, arrives only through
            ' addOrderVersion1Completed.
            Me.InvokeAsync("addOrderVersion1", New Object() {Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList}, Me.addOrderVersion1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Invoked through the async operation that InvokeAsync creates, so it runs on the
        ''' synchronization context captured when the call started.
        ''' </summary>
        Private Sub OnaddOrderVersion1OperationCompleted(ByVal arg As Object)
            ' Tests the event's implicit backing field, so the args object is built only when at
            ' least one handler is attached.
            If (Not (Me.addOrderVersion1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation are not thrown here; they travel in the args and surface
                ' when a handler reads Result.
                RaiseEvent addOrderVersion1Completed(Me, New addOrderVersion1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape and flow as addOrderVersion1; only the operation name and SOAP action
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://orders.example/niederlande/orderSystemNiederlande/addOrderCSVString", RequestNamespace:="http://orders.example/niederlande/orderSystemNiederlande", ResponseNamespace:="http://orders.example/niederlande/orderSystemNiederlande", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addOrderCSVString(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String) As String
            ' Parameter positions must match this method's signature, as for addOrderVersion1.
            Dim results() As Object = Me.Invoke("addOrderCSVString", New Object() {Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub addOrderCSVStringAsync(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String)
            Me.addOrderCSVStringAsync(Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList, Nothing)
        End Sub
        
        Public Overloads Sub addOrderCSVStringAsync(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String, ByVal userState As Object)
            ' Lazily cached callback, created on the first async call.
            If (Me.addOrderCSVStringOperationCompleted Is Nothing) Then
                Me.addOrderCSVStringOperationCompleted = AddressOf Me.OnaddOrderCSVStringOperationCompleted
            End If
            Me.InvokeAsync("addOrderCSVString", New Object() {Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList}, Me.addOrderCSVStringOperationCompleted, userState)
        End Sub
        
        Private Sub OnaddOrderCSVStringOperationCompleted(ByVal arg As Object)
            ' Skips the work when no handler is attached to addOrderCSVStringCompleted.
            If (Not (Me.addOrderCSVStringCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent addOrderCSVStringCompleted(Me, New addOrderCSVStringCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only the credentials and returns the service's single string answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://orders.example/niederlande/orderSystemNiederlande/getCustomerId", RequestNamespace:="http://orders.example/niederlande/orderSystemNiederlande", ResponseNamespace:="http://orders.example/niederlande/orderSystemNiederlande", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomerId(ByVal Username As String, ByVal Userpass As String) As String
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
            ' The two credential strings are sent in this order; the outcome arrives through
            ' getCustomerIdCompleted.
            Me.InvokeAsync("getCustomerId", New Object() {Username, Userpass}, Me.getCustomerIdOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCustomerIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCustomerIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The wrapped args carry the results array, any error, the cancelled flag and the
                ' caller's userState.
                RaiseEvent getCustomerIdCompleted(Me, New getCustomerIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call started with this same userState; its Completed event then
        ''' reports Cancelled, and reading Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL counts as a local development endpoint; a missing URL counts as
        ''' not local.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL throws here, which would also make the constructor or
            ' the Url setter fail.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Completion args for addOrderVersion1Async; they hold the raw results until a handler asks
    ''' for them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class addOrderVersion1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array returned by the async invoke; element 0 is the operation's string result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws the stored error if the call failed and throws if it was cancelled, so
                ' results are never read from an unfinished call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for addOrderCSVStringAsync, with the same guarded Result access.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class addOrderCSVStringCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for getCustomerIdAsync, with the same guarded Result access.
    ''' </summary>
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
                Me.RaiseExceptionIfNecessary
                ' Element 0 carries the service's returned string; the cast leaves Nothing as
                ' Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub addOrderVersion1CompletedEventHandler(ByVal sender As Object, ByVal e As addOrderVersion1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub addOrderCSVStringCompletedEventHandler(ByVal sender As Object, ByVal e As addOrderCSVStringCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCustomerIdCompletedEventHandler(ByVal sender As Object, ByVal e As getCustomerIdCompletedEventArgs)
    
End Namespace
