' Client for a SOAP order service with two operations, placing an order and looking up a customer
' id, each callable synchronously or asynchronously. The synchronous methods pass their arguments
' in order to Invoke and return the first result as a string. The asynchronous methods pass the
' same arguments to InvokeAsync with a cached callback, which turns the outcome into a typed event
' argument and raises the matching Completed event. The endpoint comes from the application
' settings. A shared flag decides whether moving the URL away from a local host also switches off
' default credentials.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro24_be_OrderSystem
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="orderSystemBelgiumSoap", [Namespace]:="http://services.example/belgium/orderSystemBelgium")>  _
    Partial Public Class orderSystemBelgium
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first asynchronous order call and reused by later ones. It points at the
        ''' handler that raises addOrderVersion1Completed.
        ''' </summary>
        Private addOrderVersion1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCustomerIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Shared by the constructor, the Url setter and the UseDefaultCredentials setter. It is
        ''' true once a caller sets UseDefaultCredentials, or when the configured URL was not local.
        ''' While it is false, the Url setter may turn default credentials off by itself.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowed Url setter. The base URL is still unset at
            ' this point, so the local check on the old value returns false and credentials are
            ' left as they are.
            Me.Url = My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_belsaro24_be_OrderSystem_orderSystemBelgium
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must come after the assignment above, because the UseDefaultCredentials
                ' setter marks the choice as explicit. Resetting the flag records that this
                ' default came from the constructor, so a later URL change may undo it.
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
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so that the flag stays false.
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
                ' Any assignment marks the setting as the caller's, even one that repeats the
                ' current value. After that, the Url setter no longer changes it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event addOrderVersion1Completed As addOrderVersion1CompletedEventHandler
        
        Public Event getCustomerIdCompleted As getCustomerIdCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/belgium/orderSystemBelgium/addOrderVersion1", RequestNamespace:="http://services.example/belgium/orderSystemBelgium", ResponseNamespace:="http://services.example/belgium/orderSystemBelgium", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addOrderVersion1(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String) As String
            ' Invoke maps the arguments by position, so they must follow the operation's parameter
            ' order. The call blocks until the response arrives, and a SOAP fault surfaces as an
            ' exception.
            Dim results() As Object = Me.Invoke("addOrderVersion1", New Object() {Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub addOrderVersion1Async(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String)
            ' Starts the call with no caller state, so the completion event's UserState is
            ' Nothing.
            Me.addOrderVersion1Async(Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList, Nothing)
        End Sub
        
        Public Overloads Sub addOrderVersion1Async(ByVal Username As String, ByVal Userpass As String, ByVal CustomerId As String, ByVal CustomerName As String, ByVal CustomerOrderNumber As String, ByVal DeliveryDate As String, ByVal SoftwareNameAndVersion As String, ByVal ItemList As String, ByVal userState As Object)
            If (Me.addOrderVersion1OperationCompleted Is Nothing) Then
                Me.addOrderVersion1OperationCompleted = AddressOf Me.OnaddOrderVersion1OperationCompleted
            End If
            ' Returns at once. When the call finishes, the base class calls the cached callback
            ' with an InvokeCompletedEventArgs.
            Me.InvokeAsync("addOrderVersion1", New Object() {Username, Userpass, CustomerId, CustomerName, CustomerOrderNumber, DeliveryDate, SoftwareNameAndVersion, ItemList}, Me.addOrderVersion1OperationCompleted, userState)
        End Sub
        
        Private Sub OnaddOrderVersion1OperationCompleted(ByVal arg As Object)
            ' Reads the event's backing field. With no subscriber, the outcome is dropped
            ' silently, including any error.
            If (Not (Me.addOrderVersion1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the results, error, cancellation flag and state into the typed arguments,
                ' whose Result property rethrows failures.
                RaiseEvent addOrderVersion1Completed(Me, New addOrderVersion1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/belgium/orderSystemBelgium/getCustomerId", RequestNamespace:="http://services.example/belgium/orderSystemBelgium", ResponseNamespace:="http://services.example/belgium/orderSystemBelgium", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomerId(ByVal Username As String, ByVal Userpass As String) As String
            ' Only the credentials are sent, and the single string result is returned from index
            ' 0.
            Dim results() As Object = Me.Invoke("getCustomerId", New Object() {Username, Userpass})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCustomerIdAsync(ByVal Username As String, ByVal Userpass As String)
            Me.getCustomerIdAsync(Username, Userpass, Nothing)
        End Sub
        
        Public Overloads Sub getCustomerIdAsync(ByVal Username As String, ByVal Userpass As String, ByVal userState As Object)
            If (Me.getCustomerIdOperationCompleted Is Nothing) Then
                ' Created lazily, like the order callback, so each operation keeps its own handler
                ' and raises only its own event.
                Me.getCustomerIdOperationCompleted = AddressOf Me.OngetCustomerIdOperationCompleted
            End If
            Me.InvokeAsync("getCustomerId", New Object() {Username, Userpass}, Me.getCustomerIdOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCustomerIdOperationCompleted(ByVal arg As Object)
            ' Without a handler for getCustomerIdCompleted, a finished lookup has no visible
            ' effect.
            If (Not (Me.getCustomerIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCustomerIdCompleted(Me, New getCustomerIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' To cancel a pending asynchronous call, pass the same userState object that was given
            ' to its Async method.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty string count as not local. This lets the constructor's first
            ' URL assignment skip the credential change.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes this constructor throw a UriFormatException, so an
            ' invalid Url value fails when it is set.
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
    Partial Public Class addOrderVersion1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows a failed or cancelled order call before reading the array, so index 0
                ' is read only on success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getCustomerIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The string returned by the customer lookup. Reading it on a failed call throws instead
        ''' of returning a value.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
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
