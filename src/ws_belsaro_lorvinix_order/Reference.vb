' A SOAP client with three operations, getCustomerArticleInfo, getCustomerDesiredDate and
' transferOrder. Each takes one request string and returns one string, either blocking through
' Invoke or without blocking through InvokeAsync. For async use, each operation keeps its own
' callback, created on first use, which turns the base class's InvokeCompletedEventArgs into a
' typed args object and raises that operation's Completed event. Result on those args throws first
' for a failed or cancelled call. The constructor takes the endpoint from application settings.
' The Url and UseDefaultCredentials overrides share the useDefaultCredentialsSetExplicitly flag,
' so credentials enabled only because the endpoint was localhost are disabled again when the
' endpoint changes, unless a caller has set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro_lorvinix_order
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="orderSoapBinding", [Namespace]:="http://orders.example//iPhone/services/order")>  _
    Public Class OrderService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Async completion callback for getCustomerArticleInfo; it is Nothing until the first
        ''' async call of that operation assigns it, and is reused by every later call.
        ''' </summary>
        Private getCustomerArticleInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same kind of cached callback, for getCustomerDesiredDate.
        ''' </summary>
        Private getCustomerDesiredDateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same kind of cached callback, for transferOrder.
        ''' </summary>
        Private transferOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on by the constructor for a localhost
        ''' endpoint; any caller assignment to UseDefaultCredentials, or a non-localhost starting
        ''' URL, makes it True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter, not straight to MyBase.Url.
            Me.Url = My.MySettings.Default.BELSARO_LORVINIX_easyScan_ws_belsaro_lorvinix_order_OrderService
            ' For a localhost URL with a port of at least 1024, default credentials are switched
            ' on. The setter call marks the flag True, so it is then reset to False to record that
            ' the choice was automatic.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-localhost starting URL counts as an explicit choice, so later URL changes
                ' never alter credentials on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current URL is localhost, the flag is False,
                ' and the new URL is not localhost. Example: going from localhost port 8080 to
                ' another host clears the credentials, while going to localhost port 9090 keeps
                ' them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' Written after the test, since the test reads the previous URL from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Every assignment sets the flag, even one that does not change the value, so from then on
        ''' the Url setter never changes credentials.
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
        
        Public Event getCustomerArticleInfoCompleted As getCustomerArticleInfoCompletedEventHandler
        
        Public Event getCustomerDesiredDateCompleted As getCustomerDesiredDateCompletedEventHandler
        
        Public Event transferOrderCompleted As transferOrderCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomerArticleInfo(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("getCustomerArticleInfoReturn")> String
            ' Invoke blocks until the reply arrives and returns an array of response parts; the
            ' single string result sits at index 0. Faults and transport failures arrive as
            ' exceptions from Invoke.
            Dim results() As Object = Me.Invoke("getCustomerArticleInfo", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCustomerArticleInfoAsync(ByVal requestString As String)
            Me.getCustomerArticleInfoAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub getCustomerArticleInfoAsync(ByVal requestString As String, ByVal userState As Object)
            ' The delegate is made once and then reused by all later async calls of this
            ' operation.
            If (Me.getCustomerArticleInfoOperationCompleted Is Nothing) Then
                Me.getCustomerArticleInfoOperationCompleted = AddressOf Me.OngetCustomerArticleInfoOperationCompleted
            End If
            ' Returns without waiting; the callback fires when the call ends, and userState comes
            ' back in the event args and identifies the call for CancelAsync.
            Me.InvokeAsync("getCustomerArticleInfo", New Object() {requestString}, Me.getCustomerArticleInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCustomerArticleInfoOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the outcome, including any exception, is dropped without notice.
            If (Not (Me.getCustomerArticleInfoCompletedEvent) Is Nothing) Then
                ' The base class supplies InvokeCompletedEventArgs; its results, error, cancel
                ' flag and user state are handed to the typed args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCustomerArticleInfoCompleted(Me, New getCustomerArticleInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomerDesiredDate(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("getCustomerDesiredDateReturn")> String
            ' Blocking call; the one string is taken from index 0 of the response array.
            Dim results() As Object = Me.Invoke("getCustomerDesiredDate", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCustomerDesiredDateAsync(ByVal requestString As String)
            Me.getCustomerDesiredDateAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub getCustomerDesiredDateAsync(ByVal requestString As String, ByVal userState As Object)
            ' Created on the first async getCustomerDesiredDate call and kept afterwards.
            If (Me.getCustomerDesiredDateOperationCompleted Is Nothing) Then
                Me.getCustomerDesiredDateOperationCompleted = AddressOf Me.OngetCustomerDesiredDateOperationCompleted
            End If
            ' Non-blocking; completion is reported through getCustomerDesiredDateCompleted,
            ' carrying userState back.
            Me.InvokeAsync("getCustomerDesiredDate", New Object() {requestString}, Me.getCustomerDesiredDateOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCustomerDesiredDateOperationCompleted(ByVal arg As Object)
            ' Nothing is raised, and any error is lost, if no handler is attached.
            If (Not (Me.getCustomerDesiredDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCustomerDesiredDateCompleted(Me, New getCustomerDesiredDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function transferOrder(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("transferOrderReturn")> String
            ' Blocking call to transferOrder, returning the string at index 0 of the response
            ' array.
            Dim results() As Object = Me.Invoke("transferOrder", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub transferOrderAsync(ByVal requestString As String)
            Me.transferOrderAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub transferOrderAsync(ByVal requestString As String, ByVal userState As Object)
            ' Created on the first async transferOrder call and reused after that.
            If (Me.transferOrderOperationCompleted Is Nothing) Then
                Me.transferOrderOperationCompleted = AddressOf Me.OntransferOrderOperationCompleted
            End If
            ' Non-blocking; completion arrives through transferOrderCompleted along with the given
            ' userState.
            Me.InvokeAsync("transferOrder", New Object() {requestString}, Me.transferOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OntransferOrderOperationCompleted(ByVal arg As Object)
            ' A result or error of an unobserved transferOrder call is discarded here.
            If (Not (Me.transferOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent transferOrderCompleted(Me, New transferOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels the pending call that was started with this
        ''' userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null URL returns False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string, which
            ' propagates to the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCustomerArticleInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response parts for a getCustomerArticleInfo call, exposed only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws when the call failed or was cancelled, so check Error and Cancelled
                ' before reading Result; otherwise the first part is cast to String.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCustomerDesiredDateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response parts for a getCustomerDesiredDate call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Same guard: a failed or cancelled call throws here instead of returning a value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class transferOrderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response parts for a transferOrder call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled transferOrder call; otherwise returns the first
                ' response part as a String.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCustomerArticleInfoCompletedEventHandler(ByVal sender As Object, ByVal e As getCustomerArticleInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCustomerDesiredDateCompletedEventHandler(ByVal sender As Object, ByVal e As getCustomerDesiredDateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub transferOrderCompletedEventHandler(ByVal sender As Object, ByVal e As transferOrderCompletedEventArgs)
    
End Namespace
