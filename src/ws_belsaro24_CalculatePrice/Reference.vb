' Acts as a SOAP client for a remote price-calculation endpoint with three operations, each
' callable synchronously or asynchronously. A synchronous call goes through Invoke, which sends
' the named operation with its arguments in declared order, and returns the first element of the
' result array as a string. An asynchronous call goes through InvokeAsync with a completion
' callback that is created once and cached. That callback wraps the outcome in a typed event-args
' object and raises the matching Completed event. The Url and UseDefaultCredentials overrides
' share one flag, so that credentials switched on automatically for a localhost endpoint are
' switched off again when the address moves to another host.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro24_CalculatePrice
    
    ''' <summary>
    ''' The proxy binds to a document/literal SOAP binding; it holds no per-call state apart from
    ''' the cached callbacks and the credentials flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="calculate_priceSoapBinding", [Namespace]:="http://ws.belsaro24.de//calculate_price/services/calculate_price")>  _
    Public Class CalculatePriceService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Built lazily by the first getPriceInfoAsync call and reused by all later ones, so
        ''' repeated calls do not create new delegates.
        ''' </summary>
        Private getPriceInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getPriceXmlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getPriceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were turned on automatically because the endpoint
        ''' is local; any assignment through the UseDefaultCredentials property sets it to True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigning through the shadowed Url property runs its credential check before the
            ' local-endpoint test below.
            Me.Url = My.MySettings.Default.BelriLin_ws_belsaro24_CalculatePrice_CalculatePriceService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Remote endpoints leave credentials at the base default, and the flag is set so
                ' that later Url changes never touch them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current address is local, credentials were
                ' set automatically, and the new address is not local. Example: moving from
                ' localhost:8080 to a remote host turns default credentials off, but only when the
                ' caller never set them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to the base property directly, so the flag stays False instead of
                    ' being marked explicit.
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
                ' From now on, Url changes leave the caller's choice of credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event getPriceInfoCompleted As getPriceInfoCompletedEventHandler
        
        Public Event getPriceXmlCompleted As getPriceXmlCompletedEventHandler
        
        Public Event getPriceCompleted As getPriceCompletedEventHandler
        
        ''' <summary>
        ''' Sends a wrapped, literal request element in the given namespace with an empty
        ''' SOAPAction; changing these breaks matching with the server's message format.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getPriceInfo(ByVal param As String) As <System.Xml.Serialization.XmlElementAttribute("getPriceInfoReturn")> String
            ' The single string is serialized under the parameter name; the reply element
            ' getPriceInfoReturn ends up as results(0), and a SOAP fault is thrown as an exception
            ' here.
            Dim results() As Object = Me.Invoke("getPriceInfo", New Object() {param})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getPriceInfoAsync(ByVal param As String)
            ' A Nothing userState means this call cannot be told apart from other pending calls or
            ' cancelled individually.
            Me.getPriceInfoAsync(param, Nothing)
        End Sub
        
        Public Overloads Sub getPriceInfoAsync(ByVal param As String, ByVal userState As Object)
            If (Me.getPriceInfoOperationCompleted Is Nothing) Then
                Me.getPriceInfoOperationCompleted = AddressOf Me.OngetPriceInfoOperationCompleted
            End If
            ' The userState given here comes back in the event args and is the token CancelAsync
            ' uses to find this call.
            Me.InvokeAsync("getPriceInfo", New Object() {param}, Me.getPriceInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetPriceInfoOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the completed result is discarded without being read.
            If (Not (Me.getPriceInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on unchanged; they only surface when the handler
                ' reads Result.
                RaiseEvent getPriceInfoCompleted(Me, New getPriceInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getPriceXml(ByVal xml As String) As <System.Xml.Serialization.XmlElementAttribute("getPriceXmlReturn")> String
            ' Same flow as getPriceInfo; the argument is sent as one string element named xml, and
            ' the reply is read from getPriceXmlReturn.
            Dim results() As Object = Me.Invoke("getPriceXml", New Object() {xml})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getPriceXmlAsync(ByVal xml As String)
            Me.getPriceXmlAsync(xml, Nothing)
        End Sub
        
        Public Overloads Sub getPriceXmlAsync(ByVal xml As String, ByVal userState As Object)
            If (Me.getPriceXmlOperationCompleted Is Nothing) Then
                Me.getPriceXmlOperationCompleted = AddressOf Me.OngetPriceXmlOperationCompleted
            End If
            Me.InvokeAsync("getPriceXml", New Object() {xml}, Me.getPriceXmlOperationCompleted, userState)
        End Sub
        
        Private Sub OngetPriceXmlOperationCompleted(ByVal arg As Object)
            If (Not (Me.getPriceXmlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getPriceXmlCompleted(Me, New getPriceXmlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getPrice(ByVal user As String, ByVal password As String, ByVal product As String, ByVal amount As String) As <System.Xml.Serialization.XmlElementAttribute("getPriceReturn")> String
            ' The four strings are sent as separate elements in this order: user, password,
            ' product, amount. The amount also goes as text, so the server parses it.
            Dim results() As Object = Me.Invoke("getPrice", New Object() {user, password, product, amount})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getPriceAsync(ByVal user As String, ByVal password As String, ByVal product As String, ByVal amount As String)
            Me.getPriceAsync(user, password, product, amount, Nothing)
        End Sub
        
        Public Overloads Sub getPriceAsync(ByVal user As String, ByVal password As String, ByVal product As String, ByVal amount As String, ByVal userState As Object)
            If (Me.getPriceOperationCompleted Is Nothing) Then
                Me.getPriceOperationCompleted = AddressOf Me.OngetPriceOperationCompleted
            End If
            ' Uses its own cached callback, so completions of getPrice never raise the events of
            ' the other operations.
            Me.InvokeAsync("getPrice", New Object() {user, password, product, amount}, Me.getPriceOperationCompleted, userState)
        End Sub
        
        Private Sub OngetPriceOperationCompleted(ByVal arg As Object)
            If (Not (Me.getPriceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getPriceCompleted(Me, New getPriceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels only the pending call that was started with the same userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw, so both Url
            ' assignment and construction fail on such input.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Carries the outcome of getPriceInfoAsync; the raw results array is kept, and Result reads
    ''' its first element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getPriceInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary throws when the call failed or was cancelled, so Result is
        ''' read only after a successful call.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getPriceXmlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Like getPriceInfoCompletedEventArgs.Result, this throws on error or cancellation before
        ''' returning the getPriceXml reply string.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getPriceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the getPrice reply string; reading it on a failed or cancelled call throws
        ''' instead.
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
    Public Delegate Sub getPriceInfoCompletedEventHandler(ByVal sender As Object, ByVal e As getPriceInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getPriceXmlCompletedEventHandler(ByVal sender As Object, ByVal e As getPriceXmlCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getPriceCompletedEventHandler(ByVal sender As Object, ByVal e As getPriceCompletedEventArgs)
    
End Namespace
