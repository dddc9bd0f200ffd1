' Provides a SOAP client for an article web service with four operations. Each takes one request
' string and returns one string. Each operation has a blocking method that calls Invoke and
' returns the first result element, plus async overloads that call InvokeAsync with a completion
' callback. That callback wraps the outcome in a typed event-args object and raises the matching
' event, whose Result property rethrows any error or cancellation before returning the string. The
' constructor loads the endpoint from application settings. The shadowed Url and
' UseDefaultCredentials properties share one flag, which records whether default credentials were
' switched on automatically for a localhost endpoint or chosen by the caller.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro_lorvinix_article
    
    ''' <summary>
    ''' The binding name and namespace given here, together with the per-method SOAP attributes, set
    ''' the element names and namespaces used to serialize requests and parse responses, so they
    ''' must match the service's contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="articleSoapBinding", [Namespace]:="http://articles.example//iPhone/services/article")>  _
    Public Class ArticleService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each callback field is created on the first async call of its operation and reused for
        ''' every later call, so no new delegate is allocated per request.
        ''' </summary>
        Private getArticleinfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCustomerArticleStockInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getArticleImageURIOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getAmountUnitDescriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Is False only when the constructor itself switched on default credentials for a local
        ''' endpoint. It becomes True when the starting endpoint is not local or when a caller
        ''' assigns UseDefaultCredentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowed Url setter, so the credential rule there
            ' applies to the initial endpoint too.
            Me.Url = My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_belsaro_lorvinix_article_ArticleService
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
                ' The old endpoint is tested before MyBase.Url is overwritten. Default credentials
                ' are turned off only when all three hold: the old endpoint was local, the
                ' credentials were switched on automatically rather than by a caller, and the new
                ' endpoint is not local. For example, after construction with localhost:8080,
                ' setting a remote host turns them off, but a caller's explicit choice is kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The base property is written directly so that this automatic change does not
                    ' mark the credentials as set explicitly.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any caller assignment is recorded and later Url
        ''' changes leave the caller's choice alone.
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
        ''' These events are raised only from the completion callbacks below. A call whose event has
        ''' no handlers finishes silently and its result is dropped.
        ''' </summary>
        Public Event getArticleinfoCompleted As getArticleinfoCompletedEventHandler
        
        Public Event getCustomerArticleStockInfoCompleted As getCustomerArticleStockInfoCompletedEventHandler
        
        Public Event getArticleImageURICompleted As getArticleImageURICompletedEventHandler
        
        Public Event getAmountUnitDescriptionCompleted As getAmountUnitDescriptionCompletedEventHandler
        
        ''' <summary>
        ''' The blocking call serializes requestString as a wrapped, literal element and sends it
        ''' with an empty SOAP action. Invoke returns the response parts as an object array whose
        ''' first element holds the getArticleinfoReturn value. SOAP faults and transport errors
        ''' from Invoke propagate to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArticleinfo(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("getArticleinfoReturn")> String
            Dim results() As Object = Me.Invoke("getArticleinfo", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call cannot be told apart from other stateless
        ''' calls when cancelling.
        ''' </summary>
        Public Overloads Sub getArticleinfoAsync(ByVal requestString As String)
            Me.getArticleinfoAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub getArticleinfoAsync(ByVal requestString As String, ByVal userState As Object)
            ' The callback is bound lazily, and InvokeAsync later invokes it with an
            ' InvokeCompletedEventArgs describing the finished call.
            If (Me.getArticleinfoOperationCompleted Is Nothing) Then
                Me.getArticleinfoOperationCompleted = AddressOf Me.OngetArticleinfoOperationCompleted
            End If
            ' Returns at once, and the outcome arrives later through the callback rather than as a
            ' return value.
            Me.InvokeAsync("getArticleinfo", New Object() {requestString}, Me.getArticleinfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArticleinfoOperationCompleted(ByVal arg As Object)
            ' Checks the compiler-provided backing field of the event so that no event-args object
            ' is built when nobody is listening.
            If (Not (Me.getArticleinfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged. Any error is held
                ' in the event args and only thrown when a handler reads Result.
                RaiseEvent getArticleinfoCompleted(Me, New getArticleinfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as getArticleinfo: a single wrapped string is sent, and the
        ''' first result element, getCustomerArticleStockInfoReturn, is returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomerArticleStockInfo(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("getCustomerArticleStockInfoReturn")> String
            Dim results() As Object = Me.Invoke("getCustomerArticleStockInfo", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCustomerArticleStockInfoAsync(ByVal requestString As String)
            Me.getCustomerArticleStockInfoAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub getCustomerArticleStockInfoAsync(ByVal requestString As String, ByVal userState As Object)
            If (Me.getCustomerArticleStockInfoOperationCompleted Is Nothing) Then
                Me.getCustomerArticleStockInfoOperationCompleted = AddressOf Me.OngetCustomerArticleStockInfoOperationCompleted
            End If
            Me.InvokeAsync("getCustomerArticleStockInfo", New Object() {requestString}, Me.getCustomerArticleStockInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCustomerArticleStockInfoOperationCompleted(ByVal arg As Object)
            ' The completed event is raised only when a handler is attached, just as for the other
            ' operations.
            If (Not (Me.getCustomerArticleStockInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCustomerArticleStockInfoCompleted(Me, New getCustomerArticleStockInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern: the first result element, getArticleImageURIReturn, is cast to
        ''' String and returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArticleImageURI(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("getArticleImageURIReturn")> String
            Dim results() As Object = Me.Invoke("getArticleImageURI", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getArticleImageURIAsync(ByVal requestString As String)
            Me.getArticleImageURIAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub getArticleImageURIAsync(ByVal requestString As String, ByVal userState As Object)
            If (Me.getArticleImageURIOperationCompleted Is Nothing) Then
                Me.getArticleImageURIOperationCompleted = AddressOf Me.OngetArticleImageURIOperationCompleted
            End If
            Me.InvokeAsync("getArticleImageURI", New Object() {requestString}, Me.getArticleImageURIOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArticleImageURIOperationCompleted(ByVal arg As Object)
            ' Drops the result when no handler is attached to getArticleImageURICompleted.
            If (Not (Me.getArticleImageURICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleImageURICompleted(Me, New getArticleImageURICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern: the first result element, getAmountUnitDescriptionReturn, is
        ''' returned as a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAmountUnitDescription(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("getAmountUnitDescriptionReturn")> String
            Dim results() As Object = Me.Invoke("getAmountUnitDescription", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getAmountUnitDescriptionAsync(ByVal requestString As String)
            Me.getAmountUnitDescriptionAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub getAmountUnitDescriptionAsync(ByVal requestString As String, ByVal userState As Object)
            If (Me.getAmountUnitDescriptionOperationCompleted Is Nothing) Then
                Me.getAmountUnitDescriptionOperationCompleted = AddressOf Me.OngetAmountUnitDescriptionOperationCompleted
            End If
            Me.InvokeAsync("getAmountUnitDescription", New Object() {requestString}, Me.getAmountUnitDescriptionOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAmountUnitDescriptionOperationCompleted(ByVal arg As Object)
            ' Raises getAmountUnitDescriptionCompleted only when a handler exists, wrapping the
            ' results and error unchanged.
            If (Not (Me.getAmountUnitDescriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAmountUnitDescriptionCompleted(Me, New getAmountUnitDescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending async call started with the same userState. That call's completed
        ''' event then reports Cancelled, and reading Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local for the credential rule above. It returns
        ''' False for Nothing or the empty-string instance, and True only for host localhost on a
        ''' port of at least 1024.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw, and the exception
            ' leaves this method, the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The host match ignores case, so "LOCALHOST" qualifies. An address without an
            ' explicit port takes its scheme default, for example 80 for http, which fails the
            ' port test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Carries one getArticleinfo async outcome to event handlers. Result calls
    ''' RaiseExceptionIfNecessary first, so a failed call throws its wrapped error and a cancelled
    ''' call throws InvalidOperationException instead of returning a value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getArticleinfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Keeps the raw result array as received from InvokeAsync. It is read only through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only the proxy's completion callback in this assembly builds these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 0 holds the single return value. On success, the operation's response
                ' always carries exactly this one element.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the getArticleinfo args, used for the stock-info operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCustomerArticleStockInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stock-info response string once the error and cancellation checks
                ' pass.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the getArticleinfo args, used for the image-URI operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getArticleImageURICompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the image-URI response string once the error and cancellation checks
                ' pass.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the getArticleinfo args, used for the amount-unit-description operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getAmountUnitDescriptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the amount-unit-description string once the error and cancellation
                ' checks pass.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleinfoCompletedEventHandler(ByVal sender As Object, ByVal e As getArticleinfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCustomerArticleStockInfoCompletedEventHandler(ByVal sender As Object, ByVal e As getCustomerArticleStockInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleImageURICompletedEventHandler(ByVal sender As Object, ByVal e As getArticleImageURICompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAmountUnitDescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As getAmountUnitDescriptionCompletedEventArgs)
    
End Namespace
