' Calls a remote SOAP user-management service over HTTP, offering for each of seven operations a
' blocking method and a pair of Async overloads that report back through a matching Completed
' event. Each call sends one request string in a wrapped document body and, except for
' updateLastAgentLogin, reads back a single return element: a string, or for loginCheckInternal an
' Xml object holding one parameterString. Async calls pass a cached callback to the base class,
' which later hands an InvokeCompletedEventArgs to a private handler that repackages it as the
' operation's own event args, whose Result rethrows any error or cancellation. The endpoint comes
' from application settings at construction, and the Url and UseDefaultCredentials properties
' share a flag so that credentials switched on for a local endpoint are switched off again when
' the URL moves elsewhere, unless the caller chose them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro_lorvinix_com_user
    
    ''' <summary>
    ''' Proxy bound to one SOAP binding named in the attribute below; each operation method attaches
    ''' to it through its own SoapDocumentMethod attribute with an empty SOAPAction and literal,
    ''' wrapped parameters.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="userSoapBinding", [Namespace]:="http://services.example//iPhone/services/user")>  _
    Public Class UserManagementService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One callback per async operation, left Nothing until the first Async call of that
        ''' operation creates and caches it, so later calls reuse the same delegate.
        ''' </summary>
        Private loginCheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private loginCheckInternalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateLastAgentLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCustomerAssignmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCustomerDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCustomerContactPersonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials are no longer managed automatically: set by the constructor for a
        ''' non-local endpoint and by every write to UseDefaultCredentials; only while it is False
        ''' may the Url setter turn default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowing Url property, not the base one; while the base URL is
            ' still empty the local test on the old value returns False, so this first assignment
            ' leaves credentials alone.
            Me.Url = Global.BelriLin.My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_belsaro_lorvinix_com_user_UserManagementService
            ' Local means host localhost at port 1024 or above, as decided by
            ' IsLocalFileSystemWebService; only then are the current Windows credentials sent by
            ' default.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the line above, because the shadowing UseDefaultCredentials
                ' setter has just marked the value as explicit; clearing the flag here keeps the
                ' choice automatic so a later move to a non-local URL can undo it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint the base class's credentials setting is kept, and with the
                ' flag True no later Url change alters it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so every assignment first passes through the credentials check;
        ''' code holding the proxy typed as the base class writes MyBase.Url directly and skips that
        ''' check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Worked case: built with a localhost URL on port 8080, credentials are on and the
                ' flag is False; assigning a URL on another host then turns them off, while
                ' assigning a localhost URL on port 9090, or any URL after the caller wrote
                ' UseDefaultCredentials, leaves them as they are.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False; moving back to a
                    ' local URL afterwards does not turn credentials on again, since only the
                    ' constructor does that.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any write here, even of the current value, marks credentials as the caller's choice and
        ''' so disables the automatic reset in the Url setter.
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
        ''' Raised when the matching Async call finishes; if no handler is attached when it
        ''' finishes, the outcome of that call is dropped.
        ''' </summary>
        Public Event loginCheckCompleted As loginCheckCompletedEventHandler
        
        Public Event loginCheckInternalCompleted As loginCheckInternalCompletedEventHandler
        
        Public Event updateLastAgentLoginCompleted As updateLastAgentLoginCompletedEventHandler
        
        Public Event updateUserCompleted As updateUserCompletedEventHandler
        
        Public Event getCustomerAssignmentCompleted As getCustomerAssignmentCompletedEventHandler
        
        Public Event getCustomerDataCompleted As getCustomerDataCompletedEventHandler
        
        Public Event getCustomerContactPersonCompleted As getCustomerContactPersonCompletedEventHandler
        
        ''' <summary>
        ''' Blocks until the response arrives; the wrapped style puts requestString inside an
        ''' element named after the operation, and the return is read from the loginCheckReturn
        ''' element. Faults and transport errors come out as exceptions from Invoke, not as a return
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function loginCheck(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("loginCheckReturn")> String
            ' The name passed to Invoke must be the name of the method in this class carrying the
            ' SoapDocumentMethod attribute, because the base class looks the SOAP metadata up by
            ' that name.
            Dim results() As Object = Me.Invoke("loginCheck", New Object() {requestString})
            ' The results array holds the return value followed by any out values; this operation
            ' has only the return string, at index 0.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state, so the completion event carries nothing to tell concurrent
        ''' calls apart and CancelAsync has no distinct key for this call.
        ''' </summary>
        Public Overloads Sub loginCheckAsync(ByVal requestString As String)
            Me.loginCheckAsync(requestString, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the base class sends the request in the background and later calls the
        ''' cached callback, normally on the synchronization context that was current here, such as
        ''' a UI thread. userState comes back unchanged in the event args and is the key CancelAsync
        ''' matches.
        ''' </summary>
        Public Overloads Sub loginCheckAsync(ByVal requestString As String, ByVal userState As Object)
            ' Lazy creation of the callback; the check runs on every call but the delegate is
            ' built only once per proxy.
            If (Me.loginCheckOperationCompleted Is Nothing) Then
                Me.loginCheckOperationCompleted = AddressOf Me.OnloginCheckOperationCompleted
            End If
            Me.InvokeAsync("loginCheck", New Object() {requestString}, Me.loginCheckOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Checking the event's backing field first skips building event args that nobody would
        ''' read; Results, Error, Cancelled and UserState are all copied so the typed Result
        ''' property can rethrow a failure later.
        ''' </summary>
        Private Sub OnloginCheckOperationCompleted(ByVal arg As Object)
            If (Not (Me.loginCheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent loginCheckCompleted(Me, New loginCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as loginCheck, but the return element is deserialized into an Xml
        ''' object instead of read as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function loginCheckInternal(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("loginCheckInternalReturn")> Xml
            Dim results() As Object = Me.Invoke("loginCheckInternal", New Object() {requestString})
            ' Yields the deserialized Xml instance whose parameterString holds the service's
            ' answer.
            Return CType(results(0),Xml)
        End Function
        
        Public Overloads Sub loginCheckInternalAsync(ByVal requestString As String)
            Me.loginCheckInternalAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub loginCheckInternalAsync(ByVal requestString As String, ByVal userState As Object)
            If (Me.loginCheckInternalOperationCompleted Is Nothing) Then
                Me.loginCheckInternalOperationCompleted = AddressOf Me.OnloginCheckInternalOperationCompleted
            End If
            Me.InvokeAsync("loginCheckInternal", New Object() {requestString}, Me.loginCheckInternalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same repackaging as for loginCheck, only with the Xml-typed event args.
        ''' </summary>
        Private Sub OnloginCheckInternalOperationCompleted(ByVal arg As Object)
            If (Not (Me.loginCheckInternalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent loginCheckInternalCompleted(Me, New loginCheckInternalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The response defines no return element, so the array from Invoke is discarded; the call
        ''' still blocks and still throws on a fault, which is its only sign of failure.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub updateLastAgentLogin(ByVal requestString As String)
            Me.Invoke("updateLastAgentLogin", New Object() {requestString})
        End Sub
        
        Public Overloads Sub updateLastAgentLoginAsync(ByVal requestString As String)
            Me.updateLastAgentLoginAsync(requestString, Nothing)
        End Sub
        
        ''' <summary>
        ''' Works like the other Async overloads; completion is reported without any result value.
        ''' </summary>
        Public Overloads Sub updateLastAgentLoginAsync(ByVal requestString As String, ByVal userState As Object)
            If (Me.updateLastAgentLoginOperationCompleted Is Nothing) Then
                Me.updateLastAgentLoginOperationCompleted = AddressOf Me.OnupdateLastAgentLoginOperationCompleted
            End If
            Me.InvokeAsync("updateLastAgentLogin", New Object() {requestString}, Me.updateLastAgentLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateLastAgentLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.updateLastAgentLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With nothing to return, the plain AsyncCompletedEventArgs is used, so handlers
                ' must check Error and Cancelled themselves, as there is no Result getter to
                ' rethrow them.
                RaiseEvent updateLastAgentLoginCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the loginCheck pattern; only the operation name and the return element name
        ''' differ, and both must match the service contract exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateUser(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("updateUserReturn")> String
            Dim results() As Object = Me.Invoke("updateUser", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub updateUserAsync(ByVal requestString As String)
            Me.updateUserAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub updateUserAsync(ByVal requestString As String, ByVal userState As Object)
            If (Me.updateUserOperationCompleted Is Nothing) Then
                Me.updateUserOperationCompleted = AddressOf Me.OnupdateUserOperationCompleted
            End If
            Me.InvokeAsync("updateUser", New Object() {requestString}, Me.updateUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the caller updateUserCompletedEventArgs so the returned string is read through its
        ''' Result property.
        ''' </summary>
        Private Sub OnupdateUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.updateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateUserCompleted(Me, New updateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-string request and response as loginCheck, with getCustomerAssignmentReturn
        ''' as the response element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomerAssignment(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("getCustomerAssignmentReturn")> String
            Dim results() As Object = Me.Invoke("getCustomerAssignment", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCustomerAssignmentAsync(ByVal requestString As String)
            Me.getCustomerAssignmentAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub getCustomerAssignmentAsync(ByVal requestString As String, ByVal userState As Object)
            If (Me.getCustomerAssignmentOperationCompleted Is Nothing) Then
                Me.getCustomerAssignmentOperationCompleted = AddressOf Me.OngetCustomerAssignmentOperationCompleted
            End If
            Me.InvokeAsync("getCustomerAssignment", New Object() {requestString}, Me.getCustomerAssignmentOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCustomerAssignmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCustomerAssignmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCustomerAssignmentCompleted(Me, New getCustomerAssignmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request and response shape again; the answer is read from getCustomerDataReturn.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomerData(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("getCustomerDataReturn")> String
            Dim results() As Object = Me.Invoke("getCustomerData", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCustomerDataAsync(ByVal requestString As String)
            Me.getCustomerDataAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub getCustomerDataAsync(ByVal requestString As String, ByVal userState As Object)
            If (Me.getCustomerDataOperationCompleted Is Nothing) Then
                Me.getCustomerDataOperationCompleted = AddressOf Me.OngetCustomerDataOperationCompleted
            End If
            Me.InvokeAsync("getCustomerData", New Object() {requestString}, Me.getCustomerDataOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCustomerDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCustomerDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCustomerDataCompleted(Me, New getCustomerDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Last operation of the proxy, built the same way; its answer is read from
        ''' getCustomerContactPersonReturn.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomerContactPerson(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("getCustomerContactPersonReturn")> String
            Dim results() As Object = Me.Invoke("getCustomerContactPerson", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCustomerContactPersonAsync(ByVal requestString As String)
            Me.getCustomerContactPersonAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub getCustomerContactPersonAsync(ByVal requestString As String, ByVal userState As Object)
            If (Me.getCustomerContactPersonOperationCompleted Is Nothing) Then
                Me.getCustomerContactPersonOperationCompleted = AddressOf Me.OngetCustomerContactPersonOperationCompleted
            End If
            Me.InvokeAsync("getCustomerContactPerson", New Object() {requestString}, Me.getCustomerContactPersonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Like the other handlers, does nothing when no handler is attached, so the call's result
        ''' and any error are lost.
        ''' </summary>
        Private Sub OngetCustomerContactPersonOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCustomerContactPersonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCustomerContactPersonCompleted(Me, New getCustomerContactPersonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base method, which cancels the pending async call started with that
        ''' userState; calls started with Nothing share one key and cannot be singled out.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or empty counts as not local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException on a relative or malformed string; the constructor always
            ' reaches this with the settings URL, while the Url setter reaches it for the new
            ' value only when the old one is local and the flag is False.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' An omitted port takes the scheme default, 80 for http and 443 for https, both below
            ' 1024, so such localhost URLs are not treated as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Data type returned by loginCheckInternal, mapped to an XML type in its own namespace and
    ''' carrying one string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://util.ib.com")>  _
    Public Class Xml
        
        Private parameterStringField As String
        
        ''' <summary>
        ''' IsNullable True means a Nothing value is written as an element marked xsi:nil instead of
        ''' being left out, and such an element reads back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property parameterString() As String
            Get
                Return Me.parameterStringField
            End Get
            Set
                Me.parameterStringField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Typed completion data for loginCheckAsync; the base class keeps Error, Cancelled and
    ''' UserState, and this class keeps the raw result array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class loginCheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build it; in this file that is
        ''' OnloginCheckOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws InvalidOperationException if the call was cancelled, or
                ' TargetInvocationException wrapping Error if it failed, so Result is read only
                ' after checking Error and Cancelled, or inside a Try.
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the single return value from the response.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for loginCheckInternalAsync, identical in shape to the loginCheck version
    ''' except for the Xml result type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class loginCheckInternalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Xml
            Get
                ' Same rethrow rule as every Result getter here: a failed or cancelled call never
                ' yields a value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Xml)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class updateUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array from updateUser, kept as the base class produced it and read only through
        ''' Result.
        ''' </summary>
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
    ''' Completion data for getCustomerAssignmentAsync; Result gives the service's string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCustomerAssignmentCompletedEventArgs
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
    ''' Completion data for getCustomerDataAsync, built the same way as the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCustomerDataCompletedEventArgs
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
    ''' Completion data for getCustomerContactPersonAsync, the last of the typed event args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCustomerContactPersonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts the first result entry to String; reached only when the call neither
                ' failed nor was cancelled.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub loginCheckCompletedEventHandler(ByVal sender As Object, ByVal e As loginCheckCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub loginCheckInternalCompletedEventHandler(ByVal sender As Object, ByVal e As loginCheckInternalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateLastAgentLoginCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateUserCompletedEventHandler(ByVal sender As Object, ByVal e As updateUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCustomerAssignmentCompletedEventHandler(ByVal sender As Object, ByVal e As getCustomerAssignmentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCustomerDataCompletedEventHandler(ByVal sender As Object, ByVal e As getCustomerDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCustomerContactPersonCompletedEventHandler(ByVal sender As Object, ByVal e As getCustomerContactPersonCompletedEventArgs)
    
End Namespace
