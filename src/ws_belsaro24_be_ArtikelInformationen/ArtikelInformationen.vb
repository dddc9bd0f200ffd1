' Client proxy for a SOAP web service with eight remote operations, each taking a user name, a
' password and an article number and returning one string. Each operation can be called blocking,
' through Invoke, which returns the first result element. It can also be started without blocking
' through InvokeAsync; a cached SendOrPostCallback later raises that operation's Completed event
' with the results, error, cancellation flag and caller state. The endpoint comes from application
' settings. A shared flag lets the Url and UseDefaultCredentials properties drop automatically
' enabled default credentials once the URL leaves localhost.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro24_be_ArtikelInformationen

    ''' <summary>
    ''' This binding namespace is repeated in the request and response namespaces of every operation
    ''' attribute below, so changing it in one place alone would make the client send and expect
    ''' elements in mismatched namespaces.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ArtikelInformationenSoap", [Namespace]:="http://artikelinfo.example/belgium/artikelInformationen")>  _
    Public Class ArtikelInformationen
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completion callback for the asynchronous form of the first operation; it stays Nothing
        ''' until that operation is first started asynchronously, then is created once and reused by
        ''' every later call.
        ''' </summary>
        Private getArtikelInformationenBelgiumOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for the Belgium operation with the supplier article number,
        ''' filled lazily by its four-argument Async overload.
        ''' </summary>
        Private getArtikelInformationenBelgiumMitLieferantenartikelnummerOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for the third Belgium operation; like its siblings, it is
        ''' only ever assigned, never cleared.
        ''' </summary>
        Private getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for the first Sylevio operation, created on its first
        ''' asynchronous call.
        ''' </summary>
        Private getArtikelInformationenSylevioOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for the Sylevio operation with the supplier article number.
        ''' </summary>
        Private getArtikelInformationenSylevioMitLieferantenartikelnummerOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for the Sylevio operation whose name ends in
        ''' PlusBELSARODeuschlandArtikelnummer.
        ''' </summary>
        Private getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for the operation that combines the supplier number and the
        ''' PlusBELSARODeuschland variant.
        ''' </summary>
        Private getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for the last operation, the Sylevio variant named
        ''' MitBELSARODeutschlandArtikelnummer.
        ''' </summary>
        Private getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only when the constructor enabled default credentials by itself for a local
        ''' endpoint; while False, the Url setter may switch them off again, and any assignment
        ''' through UseDefaultCredentials sets it to True for good.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Reads the endpoint from the application's default settings and turns on default
        ''' credentials only when that endpoint is local, recording the choice as automatic so that
        ''' a later move to a remote URL can undo it.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowed Url setter; the flag still holds its
            ' default False here, so the setter's reset can only act if the base URL was already
            ' local.
            Me.Url = Global.BelriLin.My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_belsaro24_be_ArtikelInformationen_ArtikelInformationen
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting the value through the shadowed property marks it explicit, which the
                ' next line immediately reverses so the choice counts as automatic.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint the flag is treated as explicit from the start, so no
                ' later Url change on this instance ever alters UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Hides the base Url so that a change of endpoint can withdraw automatically granted
        ''' default credentials before the new address is stored.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old URL is local, the credentials were not
                ' set by the caller, and the new URL is not local; e.g. going from localhost port
                ' 8080 to a remote host turns them off, while going from localhost 8080 to
                ' localhost 9090 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the test, because the test must still read
                ' the old one from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Hides the base property so that any assignment, even of the current value, counts as the
        ''' caller's own choice and stops the Url setter from overriding it.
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
        ''' Raised when an asynchronous call of the first operation ends, whether it succeeded,
        ''' failed or was cancelled; with no handler attached, the outcome is discarded.
        ''' </summary>
        Public Event getArtikelInformationenBelgiumCompleted As getArtikelInformationenBelgiumCompletedEventHandler

        Public Event getArtikelInformationenBelgiumMitLieferantenartikelnummerCompleted As getArtikelInformationenBelgiumMitLieferantenartikelnummerCompletedEventHandler

        ''' <summary>
        ''' Handlers receive the sender and arguments built from the base class's
        ''' InvokeCompletedEventArgs, including the userState given when the call was started.
        ''' </summary>
        Public Event getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerCompleted As getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerCompletedEventHandler

        Public Event getArtikelInformationenSylevioCompleted As getArtikelInformationenSylevioCompletedEventHandler

        Public Event getArtikelInformationenSylevioMitLieferantenartikelnummerCompleted As getArtikelInformationenSylevioMitLieferantenartikelnummerCompletedEventHandler

        ''' <summary>
        ''' Each of the eight events belongs to exactly one operation; a handler on one event never
        ''' sees results from another operation.
        ''' </summary>
        Public Event getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerCompleted As getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerCompletedEventHandler

        Public Event getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerCompleted As getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerCompletedEventHandler

        Public Event getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerCompleted As getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerCompletedEventHandler

        ''' <summary>
        ''' Blocking call; the Wrapped parameter style sends the three arguments as child elements
        ''' of one request element named after the operation and reads the string back from the
        ''' matching response element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://artikelinfo.example/belgium/artikelInformationen/getArtikelInformationenBelgium", RequestNamespace:="http://artikelinfo.example/belgium/artikelInformationen", ResponseNamespace:="http://artikelinfo.example/belgium/artikelInformationen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenBelgium(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Arguments go in the declared order user name, password, article number; Invoke
            ' throws on a transport failure or a SOAP fault instead of returning a value.
            Dim results() As Object = Me.Invoke("getArtikelInformationenBelgium", New Object() {Username, Userpass, Artikelnummer})
            ' The single return value sits at index 0 of the result array; CType passes a Nothing
            ' result through as Nothing.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState, so the completion handler sees Nothing in UserState and
        ''' cannot tell such calls apart by state.
        ''' </summary>
        Public Overloads Sub getArtikelInformationenBelgiumAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenBelgiumAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub

        Public Overloads Sub getArtikelInformationenBelgiumAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            ' The callback is built on first use and kept in the field, so repeated calls share
            ' one delegate instance.
            If (Me.getArtikelInformationenBelgiumOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenBelgiumOperationCompleted = AddressOf Me.OngetArtikelInformationenBelgiumOperationCompleted
            End If
            ' InvokeAsync returns immediately and later posts the cached callback with an
            ' InvokeCompletedEventArgs; the base class rejects a userState already in use by
            ' another pending call.
            Me.InvokeAsync("getArtikelInformationenBelgium", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenBelgiumOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when the asynchronous exchange ends; the base class passes its arguments as Object,
        ''' so they are cast back before being repackaged for the event.
        ''' </summary>
        Private Sub OngetArtikelInformationenBelgiumOperationCompleted(ByVal arg As Object)
            ' The event's backing delegate is Nothing while no handler is attached, in which case
            ' nothing is raised and the result is lost.
            If (Not (Me.getArtikelInformationenBelgiumCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the results, error, cancellation flag and user state one-for-one into the
                ' operation-specific event arguments.
                RaiseEvent getArtikelInformationenBelgiumCompleted(Me, New getArtikelInformationenBelgiumCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Only the SOAP action and the wrapper element name differ from the first operation; the
        ''' argument list and the string result have the same shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://artikelinfo.example/belgium/artikelInformationen/getArtikelInformationenBelgiumMitLieferantenartikelnummer", RequestNamespace:="http://artikelinfo.example/belgium/artikelInformationen", ResponseNamespace:="http://artikelinfo.example/belgium/artikelInformationen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenBelgiumMitLieferantenartikelnummer(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' The name passed to Invoke must equal this method's own name, because the base class
            ' uses it to find the method and read its SOAP attribute.
            Dim results() As Object = Me.Invoke("getArtikelInformationenBelgiumMitLieferantenartikelnummer", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getArtikelInformationenBelgiumMitLieferantenartikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            ' Delegates to the overload below with a Nothing userState.
            Me.getArtikelInformationenBelgiumMitLieferantenartikelnummerAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub

        Public Overloads Sub getArtikelInformationenBelgiumMitLieferantenartikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            ' Lazy creation means the first asynchronous call of this operation pays for the
            ' delegate allocation and later calls reuse it.
            If (Me.getArtikelInformationenBelgiumMitLieferantenartikelnummerOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenBelgiumMitLieferantenartikelnummerOperationCompleted = AddressOf Me.OngetArtikelInformationenBelgiumMitLieferantenartikelnummerOperationCompleted
            End If
            ' The same operation name must be given to InvokeAsync, since the base class resolves
            ' the method metadata from it just as Invoke does.
            Me.InvokeAsync("getArtikelInformationenBelgiumMitLieferantenartikelnummer", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenBelgiumMitLieferantenartikelnummerOperationCompleted, userState)
        End Sub

        Private Sub OngetArtikelInformationenBelgiumMitLieferantenartikelnummerOperationCompleted(ByVal arg As Object)
            ' The check runs on the callback's posting context; if no handler is attached, the
            ' completed call leaves no trace.
            If (Not (Me.getArtikelInformationenBelgiumMitLieferantenartikelnummerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenBelgiumMitLieferantenartikelnummerCompleted(Me, New getArtikelInformationenBelgiumMitLieferantenartikelnummerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The third Belgium variant; its request carries the same three arguments under its own
        ''' action and element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://artikelinfo.example/belgium/artikelInformationen/getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummer", RequestNamespace:="http://artikelinfo.example/belgium/artikelInformationen", ResponseNamespace:="http://artikelinfo.example/belgium/artikelInformationen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummer(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' A failure of this call surfaces as an exception from Invoke, not as an empty string.
            Dim results() As Object = Me.Invoke("getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummer", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub

        Public Overloads Sub getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            ' If this field were cleared between calls, a new but equivalent delegate would simply
            ' be created on the next call.
            If (Me.getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerOperationCompleted = AddressOf Me.OngetArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerOperationCompleted
            End If
            ' Several calls may be outstanding at once as long as each has a different userState;
            ' each completion raises the event once with its own state.
            Me.InvokeAsync("getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummer", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerOperationCompleted, userState)
        End Sub

        Private Sub OngetArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerCompletedEvent) Is Nothing) Then
                ' The cast assumes the base class always supplies an InvokeCompletedEventArgs; any
                ' other argument type would make CType throw.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerCompleted(Me, New getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' First of the five Sylevio operations; it shares the argument layout and the namespace of
        ''' the Belgium operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://artikelinfo.example/belgium/artikelInformationen/getArtikelInformationenSylevio", RequestNamespace:="http://artikelinfo.example/belgium/artikelInformationen", ResponseNamespace:="http://artikelinfo.example/belgium/artikelInformationen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenSylevio(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' The operation name string, the SOAP action's last path segment and the method name
            ' are identical, and all three must be renamed together.
            Dim results() As Object = Me.Invoke("getArtikelInformationenSylevio", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getArtikelInformationenSylevioAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            ' Stateless shortcut to the four-argument overload.
            Me.getArtikelInformationenSylevioAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub

        Public Overloads Sub getArtikelInformationenSylevioAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            ' Same lazy caching as the other operations, keyed by this operation's own field.
            If (Me.getArtikelInformationenSylevioOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenSylevioOperationCompleted = AddressOf Me.OngetArtikelInformationenSylevioOperationCompleted
            End If
            ' Returns before any network traffic completes; the outcome arrives only through the
            ' Completed event.
            Me.InvokeAsync("getArtikelInformationenSylevio", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenSylevioOperationCompleted, userState)
        End Sub

        Private Sub OngetArtikelInformationenSylevioOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelInformationenSylevioCompletedEvent) Is Nothing) Then
                ' Reading UserState from these arguments is how a handler matches a completion to
                ' the call that started it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenSylevioCompleted(Me, New getArtikelInformationenSylevioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sylevio variant with the supplier article number; the parameter is still named
        ''' Artikelnummer and is sent under that element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://artikelinfo.example/belgium/artikelInformationen/getArtikelInformationenSylevioMitLieferantenartikelnummer", RequestNamespace:="http://artikelinfo.example/belgium/artikelInformationen", ResponseNamespace:="http://artikelinfo.example/belgium/artikelInformationen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenSylevioMitLieferantenartikelnummer(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' The element names sent to the server come from the parameter names, so renaming a
            ' parameter changes the request.
            Dim results() As Object = Me.Invoke("getArtikelInformationenSylevioMitLieferantenartikelnummer", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getArtikelInformationenSylevioMitLieferantenartikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenSylevioMitLieferantenartikelnummerAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub

        Public Overloads Sub getArtikelInformationenSylevioMitLieferantenartikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            ' Separate field per operation, so starting one operation never replaces another
            ' operation's callback.
            If (Me.getArtikelInformationenSylevioMitLieferantenartikelnummerOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenSylevioMitLieferantenartikelnummerOperationCompleted = AddressOf Me.OngetArtikelInformationenSylevioMitLieferantenartikelnummerOperationCompleted
            End If
            ' The argument array is built fresh for each call, in the same order as in the
            ' blocking method.
            Me.InvokeAsync("getArtikelInformationenSylevioMitLieferantenartikelnummer", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenSylevioMitLieferantenartikelnummerOperationCompleted, userState)
        End Sub

        Private Sub OngetArtikelInformationenSylevioMitLieferantenartikelnummerOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelInformationenSylevioMitLieferantenartikelnummerCompletedEvent) Is Nothing) Then
                ' Errors from the asynchronous call are not thrown here; they travel inside the
                ' event arguments instead.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenSylevioMitLieferantenartikelnummerCompleted(Me, New getArtikelInformationenSylevioMitLieferantenartikelnummerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sylevio operation whose name spells Deuschland; the exact spelling is part of the SOAP
        ''' action and element name and has to match the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://artikelinfo.example/belgium/artikelInformationen/getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummer", RequestNamespace:="http://artikelinfo.example/belgium/artikelInformationen", ResponseNamespace:="http://artikelinfo.example/belgium/artikelInformationen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummer(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Misspelling the operation name here relative to the method name would make the base
            ' class fail to find the method.
            Dim results() As Object = Me.Invoke("getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummer", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub

        Public Overloads Sub getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerOperationCompleted Is Nothing) Then
                ' The callback bound here raises only this operation's event.
                Me.getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerOperationCompleted = AddressOf Me.OngetArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerOperationCompleted
            End If
            ' Completion is delivered through the callback given here, which the base class posts
            ' back once the call ends.
            Me.InvokeAsync("getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummer", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerOperationCompleted, userState)
        End Sub

        Private Sub OngetArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerCompletedEvent) Is Nothing) Then
                ' Same repackaging as the other operations; only the event arguments type differs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerCompleted(Me, New getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The longest variant combines the supplier number and the Plus suffix, but it still takes
        ''' the same three string arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://artikelinfo.example/belgium/artikelInformationen/getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummer", RequestNamespace:="http://artikelinfo.example/belgium/artikelInformationen", ResponseNamespace:="http://artikelinfo.example/belgium/artikelInformationen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummer(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' One round trip per call; nothing is cached between calls, so each call sends the
            ' credentials again.
            Dim results() As Object = Me.Invoke("getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummer", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub

        Public Overloads Sub getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerOperationCompleted Is Nothing) Then
                ' The field name is derived from the operation name, as for every operation in
                ' this class.
                Me.getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerOperationCompleted = AddressOf Me.OngetArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerOperationCompleted
            End If
            ' A duplicate userState among pending calls makes this line throw before any request
            ' is sent.
            Me.InvokeAsync("getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummer", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerOperationCompleted, userState)
        End Sub

        Private Sub OngetArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerCompletedEvent) Is Nothing) Then
                ' The arguments object passed in is the base class's own completion record for
                ' this call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerCompleted(Me, New getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The last operation; it shares the request shape of the seven before it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://artikelinfo.example/belgium/artikelInformationen/getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummer", RequestNamespace:="http://artikelinfo.example/belgium/artikelInformationen", ResponseNamespace:="http://artikelinfo.example/belgium/artikelInformationen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummer(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' The result is the service's string as returned; no parsing happens in this class.
            Dim results() As Object = Me.Invoke("getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummer", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub

        Public Overloads Sub getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerOperationCompleted Is Nothing) Then
                ' Lazy assignment; it is not guarded by a lock, so two threads starting this
                ' operation together may each assign an equivalent delegate.
                Me.getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerOperationCompleted = AddressOf Me.OngetArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerOperationCompleted
            End If
            ' The userState given here comes back unchanged in the Completed event's arguments.
            Me.InvokeAsync("getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummer", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerOperationCompleted, userState)
        End Sub

        Private Sub OngetArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerCompletedEvent) Is Nothing) Then
                ' If Cancelled is True or Error is set, the same path still raises the event, so
                ' handlers must check those flags themselves.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerCompleted(Me, New getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancellation applies to the pending call started with this same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing address counts as not local, so the constructor and the Url setter can
            ' call this before an endpoint is configured.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw, and the exception
            ' propagates out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the explicit port, or the scheme's default when none is written, so an http
            ' address on localhost without a port yields 80 and fails this test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenBelgiumCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenBelgiumCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenBelgiumMitLieferantenartikelnummerCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenBelgiumMitLieferantenartikelnummerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenBelgiumMitBELSARODeutschlandArtikelnummerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenSylevioCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenSylevioCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenSylevioMitLieferantenartikelnummerCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenSylevioMitLieferantenartikelnummerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenSylevioPlusBELSARODeuschlandArtikelnummerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenSylevioMitLieferantenartikelnummerPlusBELSARODeuschlandArtikelnummerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenSylevioMitBELSARODeutschlandArtikelnummerCompletedEventArgs)
    
End Namespace
