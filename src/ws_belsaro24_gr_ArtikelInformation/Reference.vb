' Client for a SOAP article-information service with two lookups that both take credentials and an
' article number and return a string. Each lookup has a blocking method that calls Invoke. It also
' has a pair of asynchronous overloads that call InvokeAsync with a lazily created callback; that
' callback wraps the outcome in a typed event argument and raises the matching Completed event.
' The endpoint is read from the application settings in the constructor. A flag shared by the
' constructor and both shadowed properties lets a URL change switch off default credentials, but
' only if they were enabled automatically for a local host.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro24_gr_ArtikelInformation
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ArtikelInformationenGriechenlandSoap", [Namespace]:="http://services.example/griechenland/artikelInformationenGriechenland")>  _
    Partial Public Class ArtikelInformationenGriechenland
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Stays Nothing until the first asynchronous lookup and is then reused. It targets the
        ''' handler that raises getArtikelInformationenGriechenlandCompleted.
        ''' </summary>
        Private getArtikelInformationenGriechenlandOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback for the second lookup, kept apart so that the two operations raise separate
        ''' events.
        ''' </summary>
        Private getArtikelInformationenGriechenlandArtikelnummerZweiOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on by the constructor for a local
        ''' URL. Any direct assignment to UseDefaultCredentials sets it to true for good.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Routed through the shadowed setter. The old base URL is still unset, so the local
            ' check on it fails and the setter only stores the value.
            Me.Url = My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_belsaro24_gr_ArtikelInformation_ArtikelInformationenGriechenland
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This reset has to follow the line above, because that setter has just marked the
                ' value as explicit.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote or empty setting counts as explicit, so later URL changes never clear
                ' default credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old URL was local, the credentials were not
                ' chosen by a caller, and the new URL is not local. Moving from one local port to
                ' another keeps the credentials.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Uses the base property so the flag stays false and the automatic state is
                    ' preserved.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The URL is stored in every case, after any credential change has been made.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Marks the value as chosen by a caller, which shuts off the automatic clearing in
                ' the Url setter.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event getArtikelInformationenGriechenlandCompleted As getArtikelInformationenGriechenlandCompletedEventHandler
        
        Public Event getArtikelInformationenGriechenlandArtikelnummerZweiCompleted As getArtikelInformationenGriechenlandArtikelnummerZweiCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/griechenland/artikelInformationenGriechenland/getArtikelInformationenGriechenland", RequestNamespace:="http://services.example/griechenland/artikelInformationenGriechenland", ResponseNamespace:="http://services.example/griechenland/artikelInformationenGriechenland", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenGriechenland(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' The array order must match the operation's parameters: user name, password, then
            ' article number. The call blocks until the service answers.
            Dim results() As Object = Me.Invoke("getArtikelInformationenGriechenland", New Object() {Username, Userpass, Artikelnummer})
            ' The service's string reply is the first element of the result array.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getArtikelInformationenGriechenlandAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            ' Passes Nothing as the state, so calls started this way cannot be told apart by
            ' UserState in the event.
            Me.getArtikelInformationenGriechenlandAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub
        
        Public Overloads Sub getArtikelInformationenGriechenlandAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenGriechenlandOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenGriechenlandOperationCompleted = AddressOf Me.OngetArtikelInformationenGriechenlandOperationCompleted
            End If
            ' Returns without waiting. The outcome comes back through the cached callback as an
            ' InvokeCompletedEventArgs.
            Me.InvokeAsync("getArtikelInformationenGriechenland", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenGriechenlandOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArtikelInformationenGriechenlandOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, the callback returns without raising anything, and an
            ' error from the call goes unreported.
            If (Not (Me.getArtikelInformationenGriechenlandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments keep the error and cancellation flag, so a subscriber's read
                ' of Result rethrows them.
                RaiseEvent getArtikelInformationenGriechenlandCompleted(Me, New getArtikelInformationenGriechenlandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/griechenland/artikelInformationenGriechenland/getArtikelInformationenGriechenlandArtikelnummerZwei", RequestNamespace:="http://services.example/griechenland/artikelInformationenGriechenland", ResponseNamespace:="http://services.example/griechenland/artikelInformationenGriechenland", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenGriechenlandArtikelnummerZwei(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Sends the same three parameters as the first lookup, but to a different SOAP action
            ' and operation name.
            Dim results() As Object = Me.Invoke("getArtikelInformationenGriechenlandArtikelnummerZwei", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getArtikelInformationenGriechenlandArtikelnummerZweiAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            ' A convenience overload that forwards with no caller state.
            Me.getArtikelInformationenGriechenlandArtikelnummerZweiAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub
        
        Public Overloads Sub getArtikelInformationenGriechenlandArtikelnummerZweiAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenGriechenlandArtikelnummerZweiOperationCompleted Is Nothing) Then
                ' Created once and reused for every later call of this operation.
                Me.getArtikelInformationenGriechenlandArtikelnummerZweiOperationCompleted = AddressOf Me.OngetArtikelInformationenGriechenlandArtikelnummerZweiOperationCompleted
            End If
            ' The operation name passed here must match the method that carries the SOAP
            ' attribute, because InvokeAsync reads the operation's metadata by that name.
            Me.InvokeAsync("getArtikelInformationenGriechenlandArtikelnummerZwei", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenGriechenlandArtikelnummerZweiOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArtikelInformationenGriechenlandArtikelnummerZweiOperationCompleted(ByVal arg As Object)
            ' The check uses the event's hidden backing field, which stays Nothing until a handler
            ' is added.
            If (Not (Me.getArtikelInformationenGriechenlandArtikelnummerZweiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenGriechenlandArtikelnummerZweiCompleted(Me, New getArtikelInformationenGriechenlandArtikelnummerZweiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call that was started with this same userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Returns false for Nothing or the empty string, so the constructor's first assignment
            ' never changes the credentials.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws a UriFormatException for a relative or malformed URL, so an invalid setting
            ' fails during construction.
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
    Partial Public Class getArtikelInformationenGriechenlandCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the raw array as passed; Result reads only its first element.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Raises a TargetInvocationException for a failed call or an
                ' InvalidOperationException for a cancelled one before the array is read.
                Me.RaiseExceptionIfNecessary
                ' A reply of Nothing is returned as Nothing, and an empty result array throws
                ' here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getArtikelInformationenGriechenlandArtikelnummerZweiCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array arrives from the completion callback and is stored without checks.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The failure check runs on every read, so a failed lookup throws each time Result
                ' is read.
                Me.RaiseExceptionIfNecessary
                ' Returns the second lookup's reply from the first array element.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenGriechenlandCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenGriechenlandCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenGriechenlandArtikelnummerZweiCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenGriechenlandArtikelnummerZweiCompletedEventArgs)
    
End Namespace
