' A SOAP client with two operations, orderOverview and ordertrackingDetails; each takes one
' request string and returns one string, either synchronously through Invoke or asynchronously
' through InvokeAsync. Each async call uses a callback, created on first use, that wraps the base
' class's InvokeCompletedEventArgs in a typed event-args object and raises the matching Completed
' event. That object's Result property throws first if the call failed or was cancelled, and
' otherwise returns the single string. The constructor reads the endpoint URL from application
' settings. The shadowed Url and UseDefaultCredentials properties share the
' useDefaultCredentialsSetExplicitly flag, so that default credentials switched on by the
' constructor for a localhost endpoint are switched off again when the URL moves elsewhere, unless
' a caller has set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro_lorvinix_OrderTracking
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ordertrackingSoapBinding", [Namespace]:="http://orders.example//iPhone/services/ordertracking")>  _
    Public Class OrderTrackingService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for orderOverview async calls; it stays Nothing until the first
        ''' orderOverviewAsync call creates it, and is then reused by every later call.
        ''' </summary>
        Private orderOverviewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same role as the orderOverview callback, for ordertrackingDetails async calls.
        ''' </summary>
        Private ordertrackingDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes True when a caller sets UseDefaultCredentials, or when the constructor finds a
        ''' non-localhost URL; only while it is False may the Url setter switch default credentials
        ''' off on its own.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigning through the shadowed Url property runs its setter rather than writing
            ' MyBase.Url directly.
            Me.Url = My.MySettings.Default.BELSARO_LORVINIX_easyScan_ws_belsaro_lorvinix_OrderTracking_OrderTrackingService
            ' A localhost URL on port 1024 or above turns default credentials on; the flag is then
            ' put back to False, because the UseDefaultCredentials setter just made it True, so
            ' the choice counts as automatic.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other endpoint counts as explicit, so later URL changes never touch
                ' credentials by themselves.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are cleared only when all three hold: the old URL is localhost, the
                ' flag is False, and the new URL is not localhost. Example: moving from localhost
                ' port 8080 to another host clears them, while moving to localhost port 9090 keeps
                ' them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored after the check, because the check must read the old value from
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even of the current value, marks the credentials as chosen by a caller,
        ''' which stops the Url setter from changing them later.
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
        
        Public Event orderOverviewCompleted As orderOverviewCompletedEventHandler
        
        Public Event ordertrackingDetailsCompleted As ordertrackingDetailsCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function orderOverview(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("orderOverviewReturn")> String
            ' Invoke blocks until the response arrives and returns the response parts as an array.
            ' The wrapped response holds one string at index 0, and service faults or transport
            ' errors come back as exceptions from Invoke.
            Dim results() As Object = Me.Invoke("orderOverview", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub orderOverviewAsync(ByVal requestString As String)
            Me.orderOverviewAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub orderOverviewAsync(ByVal requestString As String, ByVal userState As Object)
            ' The callback is created once and reused by every later async call of this operation.
            If (Me.orderOverviewOperationCompleted Is Nothing) Then
                Me.orderOverviewOperationCompleted = AddressOf Me.OnorderOverviewOperationCompleted
            End If
            ' Returns at once; the callback runs when the call ends, and userState is handed back
            ' in the event args and is the key that CancelAsync uses.
            Me.InvokeAsync("orderOverview", New Object() {requestString}, Me.orderOverviewOperationCompleted, userState)
        End Sub
        
        Private Sub OnorderOverviewOperationCompleted(ByVal arg As Object)
            ' When no handler is subscribed, the outcome, including any error, is dropped without
            ' notice.
            If (Not (Me.orderOverviewCompletedEvent) Is Nothing) Then
                ' The base class passes InvokeCompletedEventArgs here, and its results, error,
                ' cancel flag and userState are copied into the typed args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent orderOverviewCompleted(Me, New orderOverviewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ordertrackingDetails(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("ordertrackingDetailsReturn")> String
            ' Same synchronous pattern as orderOverview: one string is taken from index 0 of the
            ' response array.
            Dim results() As Object = Me.Invoke("ordertrackingDetails", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ordertrackingDetailsAsync(ByVal requestString As String)
            Me.ordertrackingDetailsAsync(requestString, Nothing)
        End Sub
        
        Public Overloads Sub ordertrackingDetailsAsync(ByVal requestString As String, ByVal userState As Object)
            ' Created on the first async call and kept for every later one.
            If (Me.ordertrackingDetailsOperationCompleted Is Nothing) Then
                Me.ordertrackingDetailsOperationCompleted = AddressOf Me.OnordertrackingDetailsOperationCompleted
            End If
            Me.InvokeAsync("ordertrackingDetails", New Object() {requestString}, Me.ordertrackingDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnordertrackingDetailsOperationCompleted(ByVal arg As Object)
            ' As with orderOverview, the result is discarded when no handler is attached.
            If (Not (Me.ordertrackingDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ordertrackingDetailsCompleted(Me, New ordertrackingDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes the userState given to an Async call on to the base class, which looks up and
        ''' cancels the pending call started with it.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string, so such a URL
            ' makes the constructor or the Url setter fail instead of returning False.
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
    Public Class orderOverviewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response parts copied from InvokeCompletedEventArgs; they are read only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary throws when the call failed or was cancelled, so callers
        ''' should check Error and Cancelled before reading Result.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ordertrackingDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response parts for an ordertrackingDetails call, read through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws for a failed or cancelled call, and otherwise casts the first response part to
        ''' String.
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
    Public Delegate Sub orderOverviewCompletedEventHandler(ByVal sender As Object, ByVal e As orderOverviewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ordertrackingDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As ordertrackingDetailsCompletedEventArgs)
    
End Namespace
