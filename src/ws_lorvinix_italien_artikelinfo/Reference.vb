' Wraps a SOAP web service that answers article lookups with a single string. It exposes six
' remote operations, and each takes a user name, a password and an article number. Every operation
' comes in three forms: a blocking call that passes the three values to Invoke and casts the first
' result to String, an asynchronous call that starts InvokeAsync with a lazily created callback,
' and a private completion handler that repackages the outcome into a typed event. The event
' argument classes hold the raw result array and rethrow a stored error or cancellation when
' Result is read. The endpoint address comes from application settings at construction. The Url
' and UseDefaultCredentials properties share a flag that decides whether moving away from a local
' endpoint switches default credentials off.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_lorvinix_italien_artikelinfo
    
    ''' <summary>
    ''' Client proxy whose binding attribute ties its operations to the named SOAP binding and
    ''' namespace; every call travels through the inherited Invoke or InvokeAsync over HTTP. One
    ''' instance can have several asynchronous calls pending, told apart by the userState each was
    ''' started with.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ArtikelInformationenItalienSoap", [Namespace]:="http://articleservice.example/italien/artikelInformationenItalien")>  _
    Public Class ArtikelInformationenItalien
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback delegates are held in fields so each completion handler is wrapped once, on the
        ''' first asynchronous call of its operation, and reused after that; the five fields below
        ''' follow the same rule for their operations.
        ''' </summary>
        Private getArtikelInformationenItalienOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getArtikelInformationenItalienDeutschOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getArtikelInformationenItalienLiefArtNrOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getArtikelInformationenItalienLiefArtNrDeutschOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getArtikelInformationenItalienEANOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getArtikelInformationenItalienEANDeutschOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen the credential mode, or whenever the starting endpoint
        ''' is not local. False only while default credentials were turned on automatically for a
        ''' local endpoint, which is the one case the Url setter may undo.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' This assignment runs the shadowed Url setter below, before the constructor has
            ' decided the credential flag.
            Me.Url = Global.BelriLin.My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_lorvinix_italien_artikelinfo_ArtikelInformationenItalien
            ' A localhost endpoint on a port of 1024 or above gets the process's default
            ' credentials automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the line above: the shadowed UseDefaultCredentials setter marks
                ' the flag True, and resetting it to False records that this choice was automatic,
                ' so a later switch to a remote Url can take it back.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote starting endpoint the flag is set True, so the Url setter never
                ' touches UseDefaultCredentials afterwards and credentials are left entirely to
                ' the caller.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so changing the endpoint can revoke automatically granted
        ''' credentials. Example: the proxy is built with a localhost endpoint on port 8080 and then
        ''' given a remote host, and the caller never set UseDefaultCredentials; the setter turns
        ''' default credentials off before storing the new address.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three must hold: the current address is local, the caller did not choose the
                ' credentials, and the new address is not local. Moving between two local
                ' addresses, or away from an explicitly configured one, keeps the credential
                ' setting. When the first two hold, a malformed or relative value makes the Uri
                ' parse throw before the address is stored.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit-choice flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed so any caller assignment, True or False, is recorded as explicit and protected
        ''' from the Url setter.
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
        
        '''<remarks/>
        Public Event getArtikelInformationenItalienCompleted As getArtikelInformationenItalienCompletedEventHandler
        
        '''<remarks/>
        Public Event getArtikelInformationenItalienDeutschCompleted As getArtikelInformationenItalienDeutschCompletedEventHandler
        
        '''<remarks/>
        Public Event getArtikelInformationenItalienLiefArtNrCompleted As getArtikelInformationenItalienLiefArtNrCompletedEventHandler
        
        '''<remarks/>
        Public Event getArtikelInformationenItalienLiefArtNrDeutschCompleted As getArtikelInformationenItalienLiefArtNrDeutschCompletedEventHandler
        
        '''<remarks/>
        Public Event getArtikelInformationenItalienEANCompleted As getArtikelInformationenItalienEANCompletedEventHandler
        
        '''<remarks/>
        Public Event getArtikelInformationenItalienEANDeutschCompleted As getArtikelInformationenItalienEANDeutschCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://articleservice.example/italien/artikelInformationenItalien/getArtike"& _
            "lInformationenItalien", RequestNamespace:="http://articleservice.example/italien/artikelInformationenItalien", ResponseNamespace:="http://articleservice.example/italien/artikelInformationenItalien", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenItalien(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Blocks until the service replies. With the wrapped literal style, the three values
            ' become child elements of a request element named after the operation. SOAP faults
            ' and transport errors surface as exceptions thrown from Invoke.
            Dim results() As Object = Me.Invoke("getArtikelInformationenItalien", New Object() {Username, Userpass, Artikelnummer})
            ' Element 0 of the result array is the operation's return value; CType passes a
            ' Nothing element through unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            ' Passes Nothing as userState; use the longer overload when a completion handler or
            ' CancelAsync needs to identify this particular call.
            Me.getArtikelInformationenItalienAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            ' The delegate is built on first use and then cached in its field, so repeated calls
            ' do not allocate a new one.
            If (Me.getArtikelInformationenItalienOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenItalienOperationCompleted = AddressOf Me.OngetArtikelInformationenItalienOperationCompleted
            End If
            ' Returns at once. When the exchange finishes, the cached callback receives an
            ' InvokeCompletedEventArgs carrying the result array, any error, the cancelled flag
            ' and the userState passed here.
            Me.InvokeAsync("getArtikelInformationenItalien", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenItalienOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArtikelInformationenItalienOperationCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing field. With no subscribers the outcome is dropped
            ' and no argument object is built, so an error from the call is never observed.
            If (Not (Me.getArtikelInformationenItalienCompletedEvent) Is Nothing) Then
                ' The argument is the InvokeCompletedEventArgs that the protocol built for the
                ' call started by InvokeAsync above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results are passed uncast; conversion to String and rethrowing of any error
                ' happen only when a handler reads Result.
                RaiseEvent getArtikelInformationenItalienCompleted(Me, New getArtikelInformationenItalienCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://articleservice.example/italien/artikelInformationenItalien/getArtike"& _
            "lInformationenItalienDeutsch", RequestNamespace:="http://articleservice.example/italien/artikelInformationenItalien", ResponseNamespace:="http://articleservice.example/italien/artikelInformationenItalien", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenItalienDeutsch(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Same request shape as getArtikelInformationenItalien; only the operation name and
            ' SOAP action differ, and the reply is again one string.
            Dim results() As Object = Me.Invoke("getArtikelInformationenItalienDeutsch", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienDeutschAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenItalienDeutschAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienDeutschAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            ' Lazy, cached delegate, following the same rule as the first operation's asynchronous
            ' call.
            If (Me.getArtikelInformationenItalienDeutschOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenItalienDeutschOperationCompleted = AddressOf Me.OngetArtikelInformationenItalienDeutschOperationCompleted
            End If
            Me.InvokeAsync("getArtikelInformationenItalienDeutsch", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenItalienDeutschOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArtikelInformationenItalienDeutschOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelInformationenItalienDeutschCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenItalienDeutschCompleted(Me, New getArtikelInformationenItalienDeutschCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://articleservice.example/italien/artikelInformationenItalien/getArtike"& _
            "lInformationenItalienLiefArtNr", RequestNamespace:="http://articleservice.example/italien/artikelInformationenItalien", ResponseNamespace:="http://articleservice.example/italien/artikelInformationenItalien", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenItalienLiefArtNr(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Sends the same three parameters under the LiefArtNr operation name; the value given
            ' as Artikelnummer is forwarded unchanged, and the service decides how it is read.
            Dim results() As Object = Me.Invoke("getArtikelInformationenItalienLiefArtNr", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienLiefArtNrAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenItalienLiefArtNrAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienLiefArtNrAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            ' Each operation owns its own callback field, so completions of different operations
            ' never share a handler.
            If (Me.getArtikelInformationenItalienLiefArtNrOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenItalienLiefArtNrOperationCompleted = AddressOf Me.OngetArtikelInformationenItalienLiefArtNrOperationCompleted
            End If
            Me.InvokeAsync("getArtikelInformationenItalienLiefArtNr", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenItalienLiefArtNrOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArtikelInformationenItalienLiefArtNrOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelInformationenItalienLiefArtNrCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenItalienLiefArtNrCompleted(Me, New getArtikelInformationenItalienLiefArtNrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://articleservice.example/italien/artikelInformationenItalien/getArtike"& _
            "lInformationenItalienLiefArtNrDeutsch", RequestNamespace:="http://articleservice.example/italien/artikelInformationenItalien", ResponseNamespace:="http://articleservice.example/italien/artikelInformationenItalien", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenItalienLiefArtNrDeutsch(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Blocking variant of the LiefArtNrDeutsch operation; faults raise exceptions here
            ' rather than arriving through the matching Completed event.
            Dim results() As Object = Me.Invoke("getArtikelInformationenItalienLiefArtNrDeutsch", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienLiefArtNrDeutschAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenItalienLiefArtNrDeutschAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienLiefArtNrDeutschAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenItalienLiefArtNrDeutschOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenItalienLiefArtNrDeutschOperationCompleted = AddressOf Me.OngetArtikelInformationenItalienLiefArtNrDeutschOperationCompleted
            End If
            Me.InvokeAsync("getArtikelInformationenItalienLiefArtNrDeutsch", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenItalienLiefArtNrDeutschOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArtikelInformationenItalienLiefArtNrDeutschOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelInformationenItalienLiefArtNrDeutschCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenItalienLiefArtNrDeutschCompleted(Me, New getArtikelInformationenItalienLiefArtNrDeutschCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://articleservice.example/italien/artikelInformationenItalien/getArtike"& _
            "lInformationenItalienEAN", RequestNamespace:="http://articleservice.example/italien/artikelInformationenItalien", ResponseNamespace:="http://articleservice.example/italien/artikelInformationenItalien", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenItalienEAN(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Blocking EAN lookup with the same three-parameter request; the reply's first element
            ' is returned as a string.
            Dim results() As Object = Me.Invoke("getArtikelInformationenItalienEAN", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienEANAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenItalienEANAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienEANAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenItalienEANOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenItalienEANOperationCompleted = AddressOf Me.OngetArtikelInformationenItalienEANOperationCompleted
            End If
            Me.InvokeAsync("getArtikelInformationenItalienEAN", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenItalienEANOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArtikelInformationenItalienEANOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelInformationenItalienEANCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenItalienEANCompleted(Me, New getArtikelInformationenItalienEANCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://articleservice.example/italien/artikelInformationenItalien/getArtike"& _
            "lInformationenItalienEANDeutsch", RequestNamespace:="http://articleservice.example/italien/artikelInformationenItalien", ResponseNamespace:="http://articleservice.example/italien/artikelInformationenItalien", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenItalienEANDeutsch(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Blocking EANDeutsch lookup; like the other synchronous methods, it holds the calling
            ' thread for the whole HTTP round trip.
            Dim results() As Object = Me.Invoke("getArtikelInformationenItalienEANDeutsch", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienEANDeutschAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenItalienEANDeutschAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getArtikelInformationenItalienEANDeutschAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenItalienEANDeutschOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenItalienEANDeutschOperationCompleted = AddressOf Me.OngetArtikelInformationenItalienEANDeutschOperationCompleted
            End If
            Me.InvokeAsync("getArtikelInformationenItalienEANDeutsch", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenItalienEANDeutschOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArtikelInformationenItalienEANDeutschOperationCompleted(ByVal arg As Object)
            ' Same rule as the other handlers: nothing is raised and no argument object is built
            ' when no handler is attached.
            If (Not (Me.getArtikelInformationenItalienEANDeutschCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenItalienEANDeutschCompleted(Me, New getArtikelInformationenItalienEANDeutschCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call started with this exact userState object; its completion
            ' then carries Cancelled as True, so reading Result on its arguments throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an address as a local endpoint when its host is localhost, compared without
        ''' regard to case, and its port is 1024 or above. Example: localhost on port 8080 gives
        ''' True; localhost on the default HTTP port 80 gives False, and so does any other host on
        ''' any port.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty reference itself, counts as not local without any
            ' parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for a relative or malformed address, and the exception
            ' reaches the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getArtikelInformationenItalienCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw array from the completed call, kept unconverted; element 0 is the operation's string
        ''' return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the error, the cancelled flag and the userState, which
            ' RaiseExceptionIfNecessary checks later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws a TargetInvocationException wrapping the stored error, or an
                ' InvalidOperationException if the call was cancelled. A handler that wants to
                ' avoid exceptions must check Error and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' Reached only on success; the cast yields Nothing when element 0 is Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getArtikelInformationenItalienDeutschCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the other argument classes: the array from the Deutsch call is kept
        ''' exactly as received.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result on a failed or cancelled Deutsch call throws here instead of
                ' returning text.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getArtikelInformationenItalienLiefArtNrCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the LiefArtNr reply array until a handler reads Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Same guard as the other argument classes: an error or cancellation surfaces as
                ' an exception on this line.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getArtikelInformationenItalienLiefArtNrDeutschCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the LiefArtNrDeutsch reply array; only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled LiefArtNrDeutsch call; otherwise the next line
                ' returns the reply string.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
