' Acts as a SOAP client for a remote windowsill configuration endpoint with five string-returning
' operations, each available as a blocking call or as an asynchronous call with a completion
' event. Blocking calls pass the operation name and an argument array to Invoke and cast the first
' result to a string. Async calls hand InvokeAsync a callback field that is filled on first use;
' that callback turns the outcome into a typed event-args object and raises the operation's event.
' The three parameterless operations send an empty argument array. The endpoint address comes from
' application settings, and the Url and UseDefaultCredentials overrides share a flag that controls
' automatic credentials for localhost endpoints.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro24_Fensterbank
    
    ''' <summary>
    ''' Binds to a document/literal SOAP binding; its state is limited to the five cached callbacks
    ''' and the credentials flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="windowsill_configurationSoapBinding", [Namespace]:="http://ws.belsaro24.de//windowsill_configuration/services/windowsill_configuration")>  _
    Public Class WindowsillConfigService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Set on the first getConfigurationAsync call and reused afterwards; each operation has
        ''' its own field, so callbacks never cross operations.
        ''' </summary>
        Private getConfigurationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getConfigurationIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getWindowsillRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTest2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False means default credentials were enabled automatically for a local endpoint; True
        ''' means the caller chose them, or the endpoint was not local at construction.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter, so the local-endpoint credential rule applies
            ' to the configured address as well.
            Me.Url = My.MySettings.Default.lorvinixEasyScan_ws_belsaro24_Fensterbank_WindowsillConfigService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local address leaves credentials untouched, and the flag keeps later Url
                ' changes from altering them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are dropped only when leaving a local address whose credentials were
                ' set automatically for a non-local one; a caller's explicit choice survives any
                ' address change.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Uses the base property directly so the change does not mark credentials as
                    ' explicitly chosen.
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
                ' Any assignment, even False, counts as the caller's own choice from now on.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event getConfigurationCompleted As getConfigurationCompletedEventHandler
        
        Public Event getTestCompleted As getTestCompletedEventHandler
        
        Public Event getConfigurationIdCompleted As getConfigurationIdCompletedEventHandler
        
        Public Event getWindowsillRequestCompleted As getWindowsillRequestCompletedEventHandler
        
        Public Event getTest2Completed As getTest2CompletedEventHandler
        
        ''' <summary>
        ''' A wrapped, literal SOAP request in the given namespace with an empty SOAPAction; the
        ''' server must expect this exact message shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getConfiguration(ByVal Xml As String) As <System.Xml.Serialization.XmlElementAttribute("getConfigurationReturn")> String
            ' The XML text is sent as a single string element named Xml, so markup inside it is
            ' escaped as text and not embedded as elements. The reply getConfigurationReturn
            ' becomes results(0).
            Dim results() As Object = Me.Invoke("getConfiguration", New Object() {Xml})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getConfigurationAsync(ByVal Xml As String)
            Me.getConfigurationAsync(Xml, Nothing)
        End Sub
        
        Public Overloads Sub getConfigurationAsync(ByVal Xml As String, ByVal userState As Object)
            If (Me.getConfigurationOperationCompleted Is Nothing) Then
                Me.getConfigurationOperationCompleted = AddressOf Me.OngetConfigurationOperationCompleted
            End If
            ' userState is returned in the event args and identifies this call to CancelAsync;
            ' Nothing from the shorter overload gives no way to target it.
            Me.InvokeAsync("getConfiguration", New Object() {Xml}, Me.getConfigurationOperationCompleted, userState)
        End Sub
        
        Private Sub OngetConfigurationOperationCompleted(ByVal arg As Object)
            ' No subscribers means the outcome, including any error, is dropped silently.
            If (Not (Me.getConfigurationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getConfigurationCompleted(Me, New getConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTest() As <System.Xml.Serialization.XmlElementAttribute("getTestReturn")> String
            ' An empty argument array sends the operation element with no children; the reply
            ' getTestReturn is still read from results(0).
            Dim results() As Object = Me.Invoke("getTest", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getTestAsync()
            Me.getTestAsync(Nothing)
        End Sub
        
        Public Overloads Sub getTestAsync(ByVal userState As Object)
            If (Me.getTestOperationCompleted Is Nothing) Then
                Me.getTestOperationCompleted = AddressOf Me.OngetTestOperationCompleted
            End If
            ' No arguments, only the user state, identify this pending call.
            Me.InvokeAsync("getTest", New Object(-1) {}, Me.getTestOperationCompleted, userState)
        End Sub
        
        Private Sub OngetTestOperationCompleted(ByVal arg As Object)
            ' Error and Cancelled are passed through untouched; they are thrown only when a
            ' handler reads Result on the event args.
            If (Not (Me.getTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getTestCompleted(Me, New getTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getConfigurationId() As <System.Xml.Serialization.XmlElementAttribute("getConfigurationIdReturn")> String
            ' Takes no input and returns the server's getConfigurationIdReturn string, which is
            ' read from the first result slot.
            Dim results() As Object = Me.Invoke("getConfigurationId", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getConfigurationIdAsync()
            Me.getConfigurationIdAsync(Nothing)
        End Sub
        
        Public Overloads Sub getConfigurationIdAsync(ByVal userState As Object)
            If (Me.getConfigurationIdOperationCompleted Is Nothing) Then
                Me.getConfigurationIdOperationCompleted = AddressOf Me.OngetConfigurationIdOperationCompleted
            End If
            ' Shares the empty-argument form with getTest but keeps its own callback, so each
            ' reply raises only its own event.
            Me.InvokeAsync("getConfigurationId", New Object(-1) {}, Me.getConfigurationIdOperationCompleted, userState)
        End Sub
        
        Private Sub OngetConfigurationIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.getConfigurationIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getConfigurationIdCompleted(Me, New getConfigurationIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getWindowsillRequest(ByVal XML As String) As <System.Xml.Serialization.XmlElementAttribute("getWindowsillRequestReturn")> String
            ' The request string goes out under the element name XML, spelled differently from
            ' getConfiguration's Xml; these element names must match the server's message contract
            ' exactly.
            Dim results() As Object = Me.Invoke("getWindowsillRequest", New Object() {XML})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getWindowsillRequestAsync(ByVal XML As String)
            Me.getWindowsillRequestAsync(XML, Nothing)
        End Sub
        
        Public Overloads Sub getWindowsillRequestAsync(ByVal XML As String, ByVal userState As Object)
            If (Me.getWindowsillRequestOperationCompleted Is Nothing) Then
                Me.getWindowsillRequestOperationCompleted = AddressOf Me.OngetWindowsillRequestOperationCompleted
            End If
            ' The reply reaches the handler through getWindowsillRequestCompleted and its event
            ' args, which carry the userState passed here.
            Me.InvokeAsync("getWindowsillRequest", New Object() {XML}, Me.getWindowsillRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OngetWindowsillRequestOperationCompleted(ByVal arg As Object)
            ' Skips building event args entirely when nobody listens.
            If (Not (Me.getWindowsillRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getWindowsillRequestCompleted(Me, New getWindowsillRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTest2() As <System.Xml.Serialization.XmlElementAttribute("getTest2Return")> String
            ' Parameterless like getTest; the reply element getTest2Return is cast to a string,
            ' and a SOAP fault is thrown from Invoke.
            Dim results() As Object = Me.Invoke("getTest2", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getTest2Async()
            Me.getTest2Async(Nothing)
        End Sub
        
        Public Overloads Sub getTest2Async(ByVal userState As Object)
            If (Me.getTest2OperationCompleted Is Nothing) Then
                Me.getTest2OperationCompleted = AddressOf Me.OngetTest2OperationCompleted
            End If
            ' Started with its own cached callback, so its completion raises getTest2Completed and
            ' no other event.
            Me.InvokeAsync("getTest2", New Object(-1) {}, Me.getTest2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetTest2OperationCompleted(ByVal arg As Object)
            ' The InvokeCompletedEventArgs cast depends on InvokeAsync always passing that type to
            ' the callback.
            If (Not (Me.getTest2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getTest2Completed(Me, New getTest2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Only a call started with the same userState object is cancelled; calls started with
            ' Nothing cannot be targeted.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw, so such a string
            ' fails both construction and Url assignment.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every non-local or low-port address ends here, which leaves credential handling to
            ' the caller.
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As getConfigurationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getTestCompletedEventHandler(ByVal sender As Object, ByVal e As getTestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getConfigurationIdCompletedEventHandler(ByVal sender As Object, ByVal e As getConfigurationIdCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getWindowsillRequestCompletedEventHandler(ByVal sender As Object, ByVal e As getWindowsillRequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getTest2CompletedEventHandler(ByVal sender As Object, ByVal e As getTest2CompletedEventArgs)
    
End Namespace
