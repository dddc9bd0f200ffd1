Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_logs_Bausaetze
    
    ''' <summary>
    ''' Client for the kit service. The constructor takes its endpoint from application settings,
    ''' and every operation comes as a blocking call plus an Async pair that reports through its own
    ''' Completed event. Async calls on one instance share its Url and credentials at the time each
    ''' call starts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="bausaetzeSoap", [Namespace]:="http://lorvinix.belsaro.de/bausaetze/")>  _
    Public Class bausaetze
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks are created on first async use and then reused, so repeated calls
        ''' do not allocate new delegates.
        ''' </summary>
        Private GetAllPublicURLBausaetzeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each of these fields belongs to the operation in its name and is read and written only
        ''' by that operation's state-taking Async overload, which fills it on the first call.
        ''' </summary>
        Private GetAllPrivateURLBausaetzeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPrivateCustomerBausaetzeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPublicCustomerBausaetzeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SetPrivateCustomerBausaetze and SetPublicCustomerBausaetze keep separate callbacks. A
        ''' completion of one therefore never raises the other's Completed event.
        ''' </summary>
        Private SetPrivateCustomerBausaetzeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetPublicCustomerBausaetzeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllPublicBausaetzeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllBausaetzePruefenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllBausaetzeVonAllenKundenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The two BausatzLaden operations also have separate fields, even though both send a
        ''' single Bausatzname and look the same on the client side.
        ''' </summary>
        Private GetPublicBausatzLadenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPrivateBausatzLadenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last of the twelve callback fields. Adding an operation means adding a field
        ''' here, plus an event, the blocking function, two Async overloads, a completion handler
        ''' and a handler delegate, all named alike.
        ''' </summary>
        Private GetAllPublicURLBausaetzeInternationalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on by the constructor for a local
        ''' endpoint. Once true, changing Url never touches UseDefaultCredentials again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Default credentials are enabled automatically only for a localhost endpoint on port 1024
        ''' or above. Any other configured URL leaves the base default alone and counts as an
        ''' explicit choice.
        ''' </summary>
        Public Sub New()
            ' MyBase.New runs first, so the base protocol object exists before the shadowed Url
            ' setter below reads MyBase.Url.
            MyBase.New
            ' This goes through the shadowed Url setter. The base Url is still unset here, so the
            ' setter's first test is false and no credentials change. The flag's value does not
            ' matter yet at this point.
            Me.Url = My.MySettings.Default.lorvinixVer_2_0_ws_logs_Bausaetze_bausaetze
            ' IsLocalFileSystemWebService parses the settings value as a Uri, so a malformed or
            ' relative URL in settings makes the constructor throw.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed UseDefaultCredentials setter, which
                ' sets useDefaultCredentialsSetExplicitly to true as a side effect.
                Me.UseDefaultCredentials = true
                ' This must come after the line above so it undoes that side effect. If the two
                ' lines were reversed, the flag would end up true, and a later move to a remote
                ' Url would leave default credentials switched on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Example: a settings URL on a remote host, or on localhost with no port (so the
                ' http default, 80), ends up here. Credentials keep the base default, and later
                ' Url changes never alter them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadowed so that moving away from a local endpoint can drop credentials that were
        ''' enabled automatically.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' This reads the base value directly, so getting Url never changes the credential
                ' flag or the credentials.
                Return MyBase.Url
            End Get
            Set
                ' This must run before MyBase.Url is assigned, because it compares the old address
                ' with the new one. After the assignment both checks would see the new value.
                ' Example: going from localhost:8080 to a remote host turns default credentials
                ' off, but only if no caller had set them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase rather than Me so the explicit flag stays false. Going
                    ' through the shadowed property would mark the choice as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Every new value is stored here, whether or not it triggered the credential
                ' reset. Because AndAlso short-circuits, the new value is parsed above only when
                ' the old address was local and the flag was still false.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed only to record that a caller chose the value.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' This returns the base value whether the constructor or a caller set it. The flag
                ' is not consulted.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written first. The flag update that follows only changes how
                ' later Url assignments behave.
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts, even one that repeats the current value. From then on the
                ' Url setter leaves credentials as they are.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' This event is raised only by OnGetAllPublicURLBausaetzeOperationCompleted, that is,
        ''' after GetAllPublicURLBausaetzeAsync. The blocking GetAllPublicURLBausaetze never raises
        ''' it.
        ''' </summary>
        Public Event GetAllPublicURLBausaetzeCompleted As GetAllPublicURLBausaetzeCompletedEventHandler
        
        ''' <summary>
        ''' Each event here has one handler list per operation. It is raised once for each finished
        ''' async call of that operation, and only when at least one handler is attached at
        ''' completion time.
        ''' </summary>
        Public Event GetAllPrivateURLBausaetzeCompleted As GetAllPrivateURLBausaetzeCompletedEventHandler
        
        Public Event GetPrivateCustomerBausaetzeCompleted As GetPrivateCustomerBausaetzeCompletedEventHandler
        
        Public Event GetPublicCustomerBausaetzeCompleted As GetPublicCustomerBausaetzeCompletedEventHandler
        
        ''' <summary>
        ''' A handler attached after SetPrivateCustomerBausaetzeAsync starts but before the call
        ''' finishes still receives the completion. The event's backing field is read only when the
        ''' completion handler runs.
        ''' </summary>
        Public Event SetPrivateCustomerBausaetzeCompleted As SetPrivateCustomerBausaetzeCompletedEventHandler
        
        Public Event SetPublicCustomerBausaetzeCompleted As SetPublicCustomerBausaetzeCompletedEventHandler
        
        Public Event GetAllPublicBausaetzeCompleted As GetAllPublicBausaetzeCompletedEventHandler
        
        Public Event GetAllBausaetzePruefenCompleted As GetAllBausaetzePruefenCompletedEventHandler
        
        Public Event GetAllBausaetzeVonAllenKundenCompleted As GetAllBausaetzeVonAllenKundenCompletedEventHandler
        
        ''' <summary>
        ''' A handler attached here sees completions of GetPublicBausatzLaden only.
        ''' GetPrivateBausatzLaden reports through its own event below.
        ''' </summary>
        Public Event GetPublicBausatzLadenCompleted As GetPublicBausatzLadenCompletedEventHandler
        
        Public Event GetPrivateBausatzLadenCompleted As GetPrivateBausatzLadenCompletedEventHandler
        
        Public Event GetAllPublicURLBausaetzeInternationalCompleted As GetAllPublicURLBausaetzeInternationalCompletedEventHandler
        
        ''' <summary>
        ''' The action string and wrapped literal style must match the service binding, or the
        ''' server will not route the request. This operation takes no key or customer number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/GetAllPublicURLBausaetze", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllPublicURLBausaetze() As String
            ' New Object(-1) {} is a zero-length argument array, matching an operation with no
            ' parameters.
            Dim results() As Object = Me.Invoke("GetAllPublicURLBausaetze", New Object(-1) {})
            ' The response carries exactly one return value, so results(0) is the whole answer as
            ' a String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This passes Nothing as userState, so the Completed event for this call reports UserState
        ''' as Nothing.
        ''' </summary>
        Public Overloads Sub GetAllPublicURLBausaetzeAsync()
            Me.GetAllPublicURLBausaetzeAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState identifies this call for CancelAsync and comes back in the event args. A state
        ''' object still in use by a pending call is rejected by the base class, so give concurrent
        ''' calls distinct states.
        ''' </summary>
        Public Overloads Sub GetAllPublicURLBausaetzeAsync(ByVal userState As Object)
            ' AddressOf Me binds the completion to this instance. The event therefore fires on the
            ' same client object whose Url and credentials carried the request.
            If (Me.GetAllPublicURLBausaetzeOperationCompleted Is Nothing) Then
                Me.GetAllPublicURLBausaetzeOperationCompleted = AddressOf Me.OnGetAllPublicURLBausaetzeOperationCompleted
            End If
            ' The callback is posted through the synchronization context captured here. In Windows
            ' Forms this means the Completed event runs on the thread that started the call.
            Me.InvokeAsync("GetAllPublicURLBausaetze", New Object(-1) {}, Me.GetAllPublicURLBausaetzeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the request finishes, successfully or not. A failure arrives as a value
        ''' in the args and is forwarded, never rethrown from here.
        ''' </summary>
        Private Sub OnGetAllPublicURLBausaetzeOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the event is tested directly. With no handler attached,
            ' the result and any error are discarded without notice.
            If (Not (Me.GetAllPublicURLBausaetzeCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs here, and its Error,
                ' Cancelled and UserState fields are forwarded unchanged.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is forwarded. As in the blocking call, the answer is its
                ' single element. Handlers should check Error and Cancelled before relying on it.
                RaiseEvent GetAllPublicURLBausaetzeCompleted(Me, New GetAllPublicURLBausaetzeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Invoke looks up the method named by its first argument on this class to read this
        ''' attribute. The string passed to Invoke and the function's name must therefore stay
        ''' identical.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/GetAllPrivateURLBausaetze", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllPrivateURLBausaetze(ByVal key As String, ByVal KndNr As String) As String
            ' Arguments are matched to the SOAP parameters by position, so this array must stay in
            ' the order key, KndNr.
            Dim results() As Object = Me.Invoke("GetAllPrivateURLBausaetze", New Object() {key, KndNr})
            ' If results(0) is Nothing, the function returns Nothing. A value of any other type
            ' would make CType throw InvalidCastException.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetAllPrivateURLBausaetzeAsync(ByVal key As String, ByVal KndNr As String)
            ' This forwards with a Nothing state, like the other overloads that take no state.
            Me.GetAllPrivateURLBausaetzeAsync(key, KndNr, Nothing)
        End Sub
        
        ''' <summary>
        ''' key and KndNr are copied into the argument array when the call starts. Reassigning the
        ''' caller's variables afterwards does not change the request.
        ''' </summary>
        Public Overloads Sub GetAllPrivateURLBausaetzeAsync(ByVal key As String, ByVal KndNr As String, ByVal userState As Object)
            If (Me.GetAllPrivateURLBausaetzeOperationCompleted Is Nothing) Then
                Me.GetAllPrivateURLBausaetzeOperationCompleted = AddressOf Me.OnGetAllPrivateURLBausaetzeOperationCompleted
            End If
            ' The operation name here must be the same text as in the blocking
            ' GetAllPrivateURLBausaetze, because InvokeAsync uses it to find the same attributed
            ' method.
            Me.InvokeAsync("GetAllPrivateURLBausaetze", New Object() {key, KndNr}, Me.GetAllPrivateURLBausaetzeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllPrivateURLBausaetzeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllPrivateURLBausaetzeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive Me as sender, so one handler shared by several clients can tell
                ' which client finished.
                RaiseEvent GetAllPrivateURLBausaetzeCompleted(Me, New GetAllPrivateURLBausaetzeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/GetPrivateCustomerBausaetze", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPrivateCustomerBausaetze(ByVal key As String, ByVal KndNr As String) As String
            ' This sends key and KndNr in that order. The client does not check either value
            ' before sending.
            Dim results() As Object = Me.Invoke("GetPrivateCustomerBausaetze", New Object() {key, KndNr})
            ' A SOAP fault from the service surfaces as an exception thrown by Invoke above. This
            ' line runs only after a response that parsed successfully.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetPrivateCustomerBausaetzeAsync(ByVal key As String, ByVal KndNr As String)
            Me.GetPrivateCustomerBausaetzeAsync(key, KndNr, Nothing)
        End Sub
        
        ''' <summary>
        ''' Unlike the blocking form, request failures do not throw to the caller here. They arrive
        ''' in the Error field of GetPrivateCustomerBausaetzeCompleted.
        ''' </summary>
        Public Overloads Sub GetPrivateCustomerBausaetzeAsync(ByVal key As String, ByVal KndNr As String, ByVal userState As Object)
            If (Me.GetPrivateCustomerBausaetzeOperationCompleted Is Nothing) Then
                Me.GetPrivateCustomerBausaetzeOperationCompleted = AddressOf Me.OnGetPrivateCustomerBausaetzeOperationCompleted
            End If
            ' The argument array mirrors the blocking call's array. If parameters change, keep
            ' both in step, because a mismatch is not caught at compile time.
            Me.InvokeAsync("GetPrivateCustomerBausaetze", New Object() {key, KndNr}, Me.GetPrivateCustomerBausaetzeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPrivateCustomerBausaetzeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPrivateCustomerBausaetzeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four fields are copied straight from the base args. Nothing is filtered,
                ' retried or logged on the way to the handlers.
                RaiseEvent GetPrivateCustomerBausaetzeCompleted(Me, New GetPrivateCustomerBausaetzeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/GetPublicCustomerBausaetze", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPublicCustomerBausaetze(ByVal key As String, ByVal KndNr As String) As String
            ' This takes the same two parameters as GetPrivateCustomerBausaetze. On the wire the
            ' two requests differ only in operation name and action.
            Dim results() As Object = Me.Invoke("GetPublicCustomerBausaetze", New Object() {key, KndNr})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetPublicCustomerBausaetzeAsync(ByVal key As String, ByVal KndNr As String)
            Me.GetPublicCustomerBausaetzeAsync(key, KndNr, Nothing)
        End Sub
        
        Public Overloads Sub GetPublicCustomerBausaetzeAsync(ByVal key As String, ByVal KndNr As String, ByVal userState As Object)
            If (Me.GetPublicCustomerBausaetzeOperationCompleted Is Nothing) Then
                Me.GetPublicCustomerBausaetzeOperationCompleted = AddressOf Me.OnGetPublicCustomerBausaetzeOperationCompleted
            End If
            ' Example: two overlapping calls started with the states "a" and "b" each raise
            ' GetPublicCustomerBausaetzeCompleted once, and UserState tells the handler which one
            ' finished.
            Me.InvokeAsync("GetPublicCustomerBausaetze", New Object() {key, KndNr}, Me.GetPublicCustomerBausaetzeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPublicCustomerBausaetzeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPublicCustomerBausaetzeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised on the synchronization context captured when the call
                ' started, not necessarily on the thread that sent the request.
                RaiseEvent GetPublicCustomerBausaetzeCompleted(Me, New GetPublicCustomerBausaetzeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/SetPrivateCustomerBausaetze", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetPrivateCustomerBausaetze(ByVal key As String, ByVal KndNr As String, ByVal BausatzListe As String) As String
            ' Order is key, KndNr, BausatzListe. BausatzListe travels as one string, and the
            ' returned string is the service's answer to the store.
            Dim results() As Object = Me.Invoke("SetPrivateCustomerBausaetze", New Object() {key, KndNr, BausatzListe})
            ' The returned string is passed on as received. This client does not interpret it as
            ' success or failure.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SetPrivateCustomerBausaetzeAsync(ByVal key As String, ByVal KndNr As String, ByVal BausatzListe As String)
            ' This forwards with a Nothing state. BausatzListe is sent as given, and there is no
            ' check here for Nothing or empty text.
            Me.SetPrivateCustomerBausaetzeAsync(key, KndNr, BausatzListe, Nothing)
        End Sub
        
        Public Overloads Sub SetPrivateCustomerBausaetzeAsync(ByVal key As String, ByVal KndNr As String, ByVal BausatzListe As String, ByVal userState As Object)
            If (Me.SetPrivateCustomerBausaetzeOperationCompleted Is Nothing) Then
                Me.SetPrivateCustomerBausaetzeOperationCompleted = AddressOf Me.OnSetPrivateCustomerBausaetzeOperationCompleted
            End If
            ' The three values go in the same order as in the blocking call's array. Both arrays
            ' must change together if the parameters change.
            Me.InvokeAsync("SetPrivateCustomerBausaetze", New Object() {key, KndNr, BausatzListe}, Me.SetPrivateCustomerBausaetzeOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetPrivateCustomerBausaetzeOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetPrivateCustomerBausaetzeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler for this event is the only place an async store's reply or error can
                ' be observed.
                RaiseEvent SetPrivateCustomerBausaetzeCompleted(Me, New SetPrivateCustomerBausaetzeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/SetPublicCustomerBausaetze", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetPublicCustomerBausaetze(ByVal key As String, ByVal KndNr As String, ByVal BausatzListe As String) As String
            ' Same argument order as SetPrivateCustomerBausaetze. Swapping the two string
            ' parameters would not be caught at compile time.
            Dim results() As Object = Me.Invoke("SetPublicCustomerBausaetze", New Object() {key, KndNr, BausatzListe})
            ' results(0) holds the single return value, and the function adds no check of its own.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SetPublicCustomerBausaetzeAsync(ByVal key As String, ByVal KndNr As String, ByVal BausatzListe As String)
            Me.SetPublicCustomerBausaetzeAsync(key, KndNr, BausatzListe, Nothing)
        End Sub
        
        Public Overloads Sub SetPublicCustomerBausaetzeAsync(ByVal key As String, ByVal KndNr As String, ByVal BausatzListe As String, ByVal userState As Object)
            If (Me.SetPublicCustomerBausaetzeOperationCompleted Is Nothing) Then
                Me.SetPublicCustomerBausaetzeOperationCompleted = AddressOf Me.OnSetPublicCustomerBausaetzeOperationCompleted
            End If
            ' This shares no callback or event with SetPrivateCustomerBausaetzeAsync, so its
            ' handlers must be attached to SetPublicCustomerBausaetzeCompleted.
            Me.InvokeAsync("SetPublicCustomerBausaetze", New Object() {key, KndNr, BausatzListe}, Me.SetPublicCustomerBausaetzeOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetPublicCustomerBausaetzeOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetPublicCustomerBausaetzeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetPublicCustomerBausaetzeCompleted(Me, New SetPublicCustomerBausaetzeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/GetAllPublicBausaetze", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllPublicBausaetze(ByVal key As String, ByVal KndNr As String) As String
            ' This is the same two-argument shape as the customer calls above. Only the operation
            ' name selects a different service method.
            Dim results() As Object = Me.Invoke("GetAllPublicBausaetze", New Object() {key, KndNr})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetAllPublicBausaetzeAsync(ByVal key As String, ByVal KndNr As String)
            Me.GetAllPublicBausaetzeAsync(key, KndNr, Nothing)
        End Sub
        
        Public Overloads Sub GetAllPublicBausaetzeAsync(ByVal key As String, ByVal KndNr As String, ByVal userState As Object)
            If (Me.GetAllPublicBausaetzeOperationCompleted Is Nothing) Then
                Me.GetAllPublicBausaetzeOperationCompleted = AddressOf Me.OnGetAllPublicBausaetzeOperationCompleted
            End If
            ' Concurrent calls of this operation reuse one callback delegate. They are told apart
            ' only by the userState each was started with.
            Me.InvokeAsync("GetAllPublicBausaetze", New Object() {key, KndNr}, Me.GetAllPublicBausaetzeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllPublicBausaetzeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllPublicBausaetzeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If no handler is attached when this runs, the finished call leaves no trace on
                ' this client.
                RaiseEvent GetAllPublicBausaetzeCompleted(Me, New GetAllPublicBausaetzeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/GetAllBausaetzePruefen", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllBausaetzePruefen(ByVal key As String, ByVal KndNr As String) As String
            ' Like the other customer calls, this sends only key and KndNr. The result comes back
            ' as a single string.
            Dim results() As Object = Me.Invoke("GetAllBausaetzePruefen", New Object() {key, KndNr})
            ' The result is cast exactly like the other operations, so a non-string return value
            ' would throw here.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetAllBausaetzePruefenAsync(ByVal key As String, ByVal KndNr As String)
            Me.GetAllBausaetzePruefenAsync(key, KndNr, Nothing)
        End Sub
        
        Public Overloads Sub GetAllBausaetzePruefenAsync(ByVal key As String, ByVal KndNr As String, ByVal userState As Object)
            If (Me.GetAllBausaetzePruefenOperationCompleted Is Nothing) Then
                Me.GetAllBausaetzePruefenOperationCompleted = AddressOf Me.OnGetAllBausaetzePruefenOperationCompleted
            End If
            ' The request is built and sent by the base class. This method returns before any
            ' response arrives.
            Me.InvokeAsync("GetAllBausaetzePruefen", New Object() {key, KndNr}, Me.GetAllBausaetzePruefenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllBausaetzePruefenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllBausaetzePruefenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled, Error and UserState reach the handler unchanged from the base call.
                RaiseEvent GetAllBausaetzePruefenCompleted(Me, New GetAllBausaetzePruefenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/GetAllBausaetzeVonAllenKunden", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllBausaetzeVonAllenKunden(ByVal key As String, ByVal KndNr As String) As String
            ' This also takes the caller's key and KndNr, even though it covers all customers. The
            ' service decides what that pair may see.
            Dim results() As Object = Me.Invoke("GetAllBausaetzeVonAllenKunden", New Object() {key, KndNr})
            ' As with every operation here, the whole answer comes back as one string in
            ' results(0).
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetAllBausaetzeVonAllenKundenAsync(ByVal key As String, ByVal KndNr As String)
            Me.GetAllBausaetzeVonAllenKundenAsync(key, KndNr, Nothing)
        End Sub
        
        Public Overloads Sub GetAllBausaetzeVonAllenKundenAsync(ByVal key As String, ByVal KndNr As String, ByVal userState As Object)
            If (Me.GetAllBausaetzeVonAllenKundenOperationCompleted Is Nothing) Then
                Me.GetAllBausaetzeVonAllenKundenOperationCompleted = AddressOf Me.OnGetAllBausaetzeVonAllenKundenOperationCompleted
            End If
            ' The key and customer number are sent even for this all-customers call, in the same
            ' order as the blocking version.
            Me.InvokeAsync("GetAllBausaetzeVonAllenKunden", New Object() {key, KndNr}, Me.GetAllBausaetzeVonAllenKundenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllBausaetzeVonAllenKundenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllBausaetzeVonAllenKundenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This is raised once per completed GetAllBausaetzeVonAllenKundenAsync call that
                ' still has a handler attached.
                RaiseEvent GetAllBausaetzeVonAllenKundenCompleted(Me, New GetAllBausaetzeVonAllenKundenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/GetPublicBausatzLaden", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPublicBausatzLaden(ByVal Bausatzname As String) As String
            ' Only Bausatzname goes into the request. No key or KndNr accompanies it.
            Dim results() As Object = Me.Invoke("GetPublicBausatzLaden", New Object() {Bausatzname})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetPublicBausatzLadenAsync(ByVal Bausatzname As String)
            Me.GetPublicBausatzLadenAsync(Bausatzname, Nothing)
        End Sub
        
        Public Overloads Sub GetPublicBausatzLadenAsync(ByVal Bausatzname As String, ByVal userState As Object)
            If (Me.GetPublicBausatzLadenOperationCompleted Is Nothing) Then
                Me.GetPublicBausatzLadenOperationCompleted = AddressOf Me.OnGetPublicBausatzLadenOperationCompleted
            End If
            ' The one-element array carries just the name, matching the single parameter of the
            ' blocking call.
            Me.InvokeAsync("GetPublicBausatzLaden", New Object() {Bausatzname}, Me.GetPublicBausatzLadenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPublicBausatzLadenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPublicBausatzLadenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers for the public and private loads are kept apart, because each
                ' completion handler raises only its own event.
                RaiseEvent GetPublicBausatzLadenCompleted(Me, New GetPublicBausatzLadenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/GetPrivateBausatzLaden", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPrivateBausatzLaden(ByVal Bausatzname As String) As String
            ' This has the same single-parameter shape as GetPublicBausatzLaden and differs only
            ' in operation name. Mixing the two up would not be caught at compile time.
            Dim results() As Object = Me.Invoke("GetPrivateBausatzLaden", New Object() {Bausatzname})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetPrivateBausatzLadenAsync(ByVal Bausatzname As String)
            Me.GetPrivateBausatzLadenAsync(Bausatzname, Nothing)
        End Sub
        
        Public Overloads Sub GetPrivateBausatzLadenAsync(ByVal Bausatzname As String, ByVal userState As Object)
            If (Me.GetPrivateBausatzLadenOperationCompleted Is Nothing) Then
                Me.GetPrivateBausatzLadenOperationCompleted = AddressOf Me.OnGetPrivateBausatzLadenOperationCompleted
            End If
            ' A Nothing Bausatzname is put into the array as is, and the client does not reject
            ' it.
            Me.InvokeAsync("GetPrivateBausatzLaden", New Object() {Bausatzname}, Me.GetPrivateBausatzLadenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPrivateBausatzLadenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPrivateBausatzLadenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This follows the same cast-and-forward pattern as the public load's handler
                ' above.
                RaiseEvent GetPrivateBausatzLadenCompleted(Me, New GetPrivateBausatzLadenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://lorvinix.belsaro.de/bausaetze/GetAllPublicURLBausaetzeInternational", RequestNamespace:="http://lorvinix.belsaro.de/bausaetze/", ResponseNamespace:="http://lorvinix.belsaro.de/bausaetze/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllPublicURLBausaetzeInternational(ByVal Laenderordner As String) As String
            ' Laenderordner is the only argument. By contrast, GetAllPublicURLBausaetze sends an
            ' empty argument array.
            Dim results() As Object = Me.Invoke("GetAllPublicURLBausaetzeInternational", New Object() {Laenderordner})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetAllPublicURLBausaetzeInternationalAsync(ByVal Laenderordner As String)
            Me.GetAllPublicURLBausaetzeInternationalAsync(Laenderordner, Nothing)
        End Sub
        
        Public Overloads Sub GetAllPublicURLBausaetzeInternationalAsync(ByVal Laenderordner As String, ByVal userState As Object)
            If (Me.GetAllPublicURLBausaetzeInternationalOperationCompleted Is Nothing) Then
                Me.GetAllPublicURLBausaetzeInternationalOperationCompleted = AddressOf Me.OnGetAllPublicURLBausaetzeInternationalOperationCompleted
            End If
            ' This uses its own callback field and event. Completions never mix with those of
            ' GetAllPublicURLBausaetzeAsync.
            Me.InvokeAsync("GetAllPublicURLBausaetzeInternational", New Object() {Laenderordner}, Me.GetAllPublicURLBausaetzeInternationalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllPublicURLBausaetzeInternationalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllPublicURLBausaetzeInternationalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This is the last of the twelve completion handlers. All of them cast the base
                ' args and forward the same four fields, so a change to that pattern belongs in
                ' all twelve.
                RaiseEvent GetAllPublicURLBausaetzeInternationalCompleted(Me, New GetAllPublicURLBausaetzeInternationalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This forwards to the base class. Only a call started with the same userState object can
        ''' be cancelled, so calls made through the overloads without a state pass Nothing and
        ''' cannot be singled out.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Because this Shadows rather than overrides, a call through a SoapHttpClientProtocol
            ' reference goes straight to the base method. Both paths behave the same here.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Called by the constructor on the settings URL, and by the Url setter on the old address
        ''' and, when needed, the new one.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null URL returns false before parsing, so the constructor and setter can handle an
            ' unset base Url.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Example: with an unset base Url this returns false, so the setter's first test
                ' fails and credentials are left alone.
                Return false
            End If
            ' New Uri throws on a relative or malformed string, and that exception propagates out
            ' of the Url setter and the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions must hold. A localhost address on port 8080 passes. The same host
            ' with no port uses the scheme default, 80 for http, and fails. A numeric loopback
            ' address fails the host test even on port 8080.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' The host test ignores case, so LOCALHOST and localhost are treated the same.
                Return true
            End If
            ' Any host other than localhost, or a port below 1024, ends up here and counts as not
            ' local.
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetAllPublicURLBausaetzeCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllPublicURLBausaetzeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetAllPrivateURLBausaetzeCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllPrivateURLBausaetzeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetPrivateCustomerBausaetzeCompletedEventHandler(ByVal sender As Object, ByVal e As GetPrivateCustomerBausaetzeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetPublicCustomerBausaetzeCompletedEventHandler(ByVal sender As Object, ByVal e As GetPublicCustomerBausaetzeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SetPrivateCustomerBausaetzeCompletedEventHandler(ByVal sender As Object, ByVal e As SetPrivateCustomerBausaetzeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SetPublicCustomerBausaetzeCompletedEventHandler(ByVal sender As Object, ByVal e As SetPublicCustomerBausaetzeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetAllPublicBausaetzeCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllPublicBausaetzeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetAllBausaetzePruefenCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllBausaetzePruefenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetAllBausaetzeVonAllenKundenCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllBausaetzeVonAllenKundenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetPublicBausatzLadenCompletedEventHandler(ByVal sender As Object, ByVal e As GetPublicBausatzLadenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetPrivateBausatzLadenCompletedEventHandler(ByVal sender As Object, ByVal e As GetPrivateBausatzLadenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetAllPublicURLBausaetzeInternationalCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllPublicURLBausaetzeInternationalCompletedEventArgs)
    
End Namespace
