' Calls two SOAP operations of a remote article-information service over HTTP. Each operation
' takes a user name, a password and an Artikelnummer, and returns a single string.
' ArtikelInformationenEngland offers a blocking method and an event-based asynchronous pair for
' each operation. The Async method starts the call with a cached callback, the private completion
' handler wraps the base class's results in a typed event-args object, and that object's Result
' property returns the string or rethrows the call's failure. The class also tracks whether
' UseDefaultCredentials was set by the caller, so that moving Url away from a localhost service
' can undo credentials that were switched on only for that local case.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_lorvinix_england_artikelinfo
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ArtikelInformationenEnglandSoap", [Namespace]:="http://articles.example/england/artikelInformationenEngland")>  _
    Public Class ArtikelInformationenEngland
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each completion delegate is created on the first asynchronous call of its operation and
        ''' is never reset, so later calls of the same operation reuse that one instance.
        ''' </summary>
        Private getArtikelInformationenEnglandOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getArtikelInformationenEnglandLiefArtNrOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while UseDefaultCredentials still holds the value the constructor picked for
        ''' a local service. A non-local starting URL, or any assignment through the
        ''' UseDefaultCredentials property, makes it True, and from then on the Url setter leaves
        ''' credentials untouched.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings. If that URL points at localhost on
            ' port 1024 or above, default credentials are turned on without counting as the
            ' caller's own choice.
            Me.Url = Global.BelriLin.My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_lorvinix_england_artikelinfo_ArtikelInformationenEngland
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
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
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
                ' Any assignment, even of the current value, marks the choice as explicit, so a
                ' later Url change never overrides it.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event getArtikelInformationenEnglandCompleted As getArtikelInformationenEnglandCompletedEventHandler
        
        Public Event getArtikelInformationenEnglandLiefArtNrCompleted As getArtikelInformationenEnglandLiefArtNrCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://articles.example/england/artikelInformationenEngland/getArtikel"& _ 
            "InformationenEngland", RequestNamespace:="http://articles.example/england/artikelInformationenEngland", ResponseNamespace:="http://articles.example/england/artikelInformationenEngland", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenEngland(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Invoke serializes the three arguments into the wrapped literal SOAP request named by
            ' the attribute above and blocks until the reply arrives. Element 0 of the returned
            ' array is the operation's return value, and a SOAP fault surfaces as an exception
            ' thrown from Invoke.
            Dim results() As Object = Me.Invoke("getArtikelInformationenEngland", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getArtikelInformationenEnglandAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenEnglandAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed unchanged to the completion event and is the key that CancelAsync
        ''' uses to pick out this call.
        ''' </summary>
        Public Overloads Sub getArtikelInformationenEnglandAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenEnglandOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenEnglandOperationCompleted = AddressOf Me.OngetArtikelInformationenEnglandOperationCompleted
            End If
            Me.InvokeAsync("getArtikelInformationenEngland", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenEnglandOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArtikelInformationenEnglandOperationCompleted(ByVal arg As Object)
            ' The test reads the event's hidden backing field, so when no handler is attached the
            ' completion is dropped without building event args.
            If (Not (Me.getArtikelInformationenEnglandCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs that the base class passes to the
                ' SendOrPostCallback. Its Results, Error, Cancelled and UserState go into the
                ' typed args that handlers receive.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenEnglandCompleted(Me, New getArtikelInformationenEnglandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://articles.example/england/artikelInformationenEngland/getArtikel"& _ 
            "InformationenEnglandLiefArtNr", RequestNamespace:="http://articles.example/england/artikelInformationenEngland", ResponseNamespace:="http://articles.example/england/artikelInformationenEngland", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenEnglandLiefArtNr(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Same argument list and reply handling as getArtikelInformationenEngland; only the
            ' SOAP action and the request and response element names differ.
            Dim results() As Object = Me.Invoke("getArtikelInformationenEnglandLiefArtNr", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getArtikelInformationenEnglandLiefArtNrAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenEnglandLiefArtNrAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Mirrors the other Async overload, with its own lazily created delegate and completion
        ''' handler for this operation.
        ''' </summary>
        Public Overloads Sub getArtikelInformationenEnglandLiefArtNrAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenEnglandLiefArtNrOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenEnglandLiefArtNrOperationCompleted = AddressOf Me.OngetArtikelInformationenEnglandLiefArtNrOperationCompleted
            End If
            Me.InvokeAsync("getArtikelInformationenEnglandLiefArtNr", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenEnglandLiefArtNrOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArtikelInformationenEnglandLiefArtNrOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelInformationenEnglandLiefArtNrCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenEnglandLiefArtNrCompleted(Me, New getArtikelInformationenEnglandLiefArtNrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels the pending asynchronous call started with the
        ''' same userState. That call's completed event then reports Cancelled, and reading its
        ''' Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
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
    Public Class getArtikelInformationenEnglandCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Keeps the Results array as received; Result checks the call's outcome before reading
        ''' element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException if the call was
                ' cancelled, and TargetInvocationException wrapping Error if it failed. Result is
                ' therefore readable only in a handler for a call that succeeded.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getArtikelInformationenEnglandLiefArtNrCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same role as the results field of the other args type, holding the reply of the
        ''' LiefArtNr operation.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Same outcome check as the other Result, so a failed or cancelled LiefArtNr call
                ' throws here instead of returning a value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
