' Client for a SOAP web service with two operations, getArtikelAktion and
' getArtikelAktionThemenShopMontage, each sending key and Kundennummer and getting one string
' back. A blocking call goes through Invoke and returns that string. An asynchronous call starts
' through InvokeAsync, and when it ends a private callback repackages the raw outcome into a typed
' event-args object and raises the matching Completed event. The constructor, the Url setter and
' the UseDefaultCredentials setter share one flag that records whether credentials were chosen by
' the caller, so the order in which those two properties are set decides which credentials are
' sent.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_lorvinix_belsaro_artikelAktion

    ''' <summary>
    ''' Proxy whose endpoint address is read from application settings when it is built; setting Url
    ''' afterwards redirects it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="artikelAktionenEasyScanSoap", [Namespace]:="http://devserver.example/artikel/artikelAktionenEasyScan.asmx")> _
    Public Class artikelAktionenEasyScan
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completion delegate for getArtikelAktion, created on the first asynchronous call and
        ''' reused by every later one.
        ''' </summary>
        Private getArtikelAktionOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The same lazily created delegate, for getArtikelAktionThemenShopMontage.
        ''' </summary>
        Private getArtikelAktionThemenShopMontageOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the credential choice counts as the caller's; while it is False, moving Url
        ''' from a local address to a non-local one switches default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            ' This assignment runs through the shadowed Url setter below, so the credential rule
            ' already applies to the first address.
            Me.Url = Global.BelriLin.My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_lorvinix_belsaro_artikelAktion_artikelAktionenEasyScan
            ' For a host named localhost on port 1024 or higher, the process's default credentials
            ' are sent.
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                Me.UseDefaultCredentials = True
                ' Must follow the line above: the shadowed UseDefaultCredentials setter sets the
                ' flag to True, and resetting it here keeps the choice automatic, so a later Url
                ' change can undo it.
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                ' A non-local starting address marks credentials as already chosen, so later Url
                ' changes never touch them.
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(ByVal value As String)
                ' Example: the current address is localhost on port 5000, the flag is False and
                ' the new address has another host; all three tests pass and default credentials
                ' are dropped. If the caller had set UseDefaultCredentials, nothing changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = True) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = False)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = False)) Then
                    ' Writes the base property directly so the flag stays False.
                    MyBase.UseDefaultCredentials = False
                End If
                ' Stored only after the check, because the check reads the old address from
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base property so that any assignment by the caller is remembered as
        ''' explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(ByVal value As Boolean)
                MyBase.UseDefaultCredentials = value
                ' From here on, Url changes leave the credential setting alone.
                Me.useDefaultCredentialsSetExplicitly = True
            End Set
        End Property

        Public Event getArtikelAktionCompleted As getArtikelAktionCompletedEventHandler

        Public Event getArtikelAktionThemenShopMontageCompleted As getArtikelAktionThemenShopMontageCompletedEventHandler

        ''' <summary>
        ''' Literal, wrapped document style: key and Kundennummer travel as child elements of one
        ''' element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://devserver.example/artikel/artikelAktionenEasyScan.asmx/getArtikelAktion", RequestNamespace:="http://devserver.example/artikel/artikelAktionenEasyScan.asmx", ResponseNamespace:="http://devserver.example/artikel/artikelAktionenEasyScan.asmx", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function getArtikelAktion(ByVal key As String, ByVal Kundennummer As String) As String
            ' Blocks until the response arrives; a SOAP fault or transport error surfaces as an
            ' exception thrown here.
            Dim results() As Object = Me.Invoke("getArtikelAktion", New Object() {key, Kundennummer})
            ' Element 0 of the result array holds the operation's return value.
            Return CType(results(0), String)
        End Function

        Public Overloads Sub getArtikelAktionAsync(ByVal key As String, ByVal Kundennummer As String)
            Me.getArtikelAktionAsync(key, Kundennummer, Nothing)
        End Sub

        ''' <summary>
        ''' Returns at once, and the outcome arrives through getArtikelAktionCompleted. userState
        ''' comes back in the event args and is the token CancelAsync matches.
        ''' </summary>
        Public Overloads Sub getArtikelAktionAsync(ByVal key As String, ByVal Kundennummer As String, ByVal userState As Object)
            If (Me.getArtikelAktionOperationCompleted Is Nothing) Then
                Me.getArtikelAktionOperationCompleted = AddressOf Me.OngetArtikelAktionOperationCompleted
            End If
            Me.InvokeAsync("getArtikelAktion", New Object() {key, Kundennummer}, Me.getArtikelAktionOperationCompleted, userState)
        End Sub

        Private Sub OngetArtikelAktionOperationCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing field; with no handler attached the outcome is
            ' dropped, so handlers must be attached before the call ends.
            If (Not (Me.getArtikelAktionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies results, error, cancelled flag and user state into typed args so handlers
                ' get a String Result.
                RaiseEvent getArtikelAktionCompleted(Me, New getArtikelAktionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same message layout as getArtikelAktion; only the operation name and action differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://devserver.example/artikel/artikelAktionenEasyScan.asmx/getArtikelAktionThemenShopMontage", RequestNamespace:="http://devserver.example/artikel/artikelAktionenEasyScan.asmx", ResponseNamespace:="http://devserver.example/artikel/artikelAktionenEasyScan.asmx", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function getArtikelAktionThemenShopMontage(ByVal key As String, ByVal Kundennummer As String) As String
            Dim results() As Object = Me.Invoke("getArtikelAktionThemenShopMontage", New Object() {key, Kundennummer})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub getArtikelAktionThemenShopMontageAsync(ByVal key As String, ByVal Kundennummer As String)
            Me.getArtikelAktionThemenShopMontageAsync(key, Kundennummer, Nothing)
        End Sub

        ''' <summary>
        ''' Works like getArtikelAktionAsync, but with its own delegate and event.
        ''' </summary>
        Public Overloads Sub getArtikelAktionThemenShopMontageAsync(ByVal key As String, ByVal Kundennummer As String, ByVal userState As Object)
            If (Me.getArtikelAktionThemenShopMontageOperationCompleted Is Nothing) Then
                Me.getArtikelAktionThemenShopMontageOperationCompleted = AddressOf Me.OngetArtikelAktionThemenShopMontageOperationCompleted
            End If
            Me.InvokeAsync("getArtikelAktionThemenShopMontage", New Object() {key, Kundennummer}, Me.getArtikelAktionThemenShopMontageOperationCompleted, userState)
        End Sub

        Private Sub OngetArtikelAktionThemenShopMontageOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArtikelAktionThemenShopMontageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelAktionThemenShopMontageCompleted(Me, New getArtikelAktionThemenShopMontageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels the pending asynchronous call that was started with this same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' True only for a host called localhost, in any letter case, on a port of 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty string count as not local and are never parsed.
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' A relative or malformed address makes the Uri constructor throw, which then
            ' propagates out of the Url setter or the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Without an explicit port the scheme's default applies, for example 80 for http,
            ' which is below 1024, so such a localhost address gives False.
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class getArtikelAktionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Response values; only element 0 is ever read.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' RaiseExceptionIfNecessary throws InvalidOperationException if the call was cancelled,
        ''' and TargetInvocationException wrapping Error if it failed, so check Cancelled and Error
        ''' first.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class getArtikelAktionThemenShopMontageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Throws under the same conditions as the other Result.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelAktionCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelAktionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelAktionThemenShopMontageCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelAktionThemenShopMontageCompletedEventArgs)
    
End Namespace
