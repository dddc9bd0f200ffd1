' Client for a SOAP web service with one operation, getArtikelInformationenTschechien, which sends
' Username, Userpass and Artikelnummer and returns one string. The call can block through Invoke,
' or start through InvokeAsync; in the second case a lazily created completion delegate raises
' getArtikelInformationenTschechienCompleted with typed args. The constructor, Url and
' UseDefaultCredentials share a flag, so default credentials enabled automatically for a local
' address are switched off again when Url moves to a non-local one, unless the caller set them.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_lorvinix_tschechien_artikelinfo

    ''' <summary>
    ''' The endpoint address is read from application settings when the proxy is built.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="ArtikelInformationenTschechienSoap", [Namespace]:="http://devserver.example/tschechien/artikelInformationenTschechien")> _
    Public Class ArtikelInformationenTschechien
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Built on the first asynchronous call and reused for every later one.
        ''' </summary>
        Private getArtikelInformationenTschechienOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Stays False only while the credential choice was made automatically for a local address.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            ' Passes through the shadowed Url setter below.
            Me.Url = Global.BelriLin.My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_lorvinix_tschechien_artikelinfo_ArtikelInformationenTschechien
            ' Local means a host named localhost on port 1024 or above.
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                Me.UseDefaultCredentials = True
                ' Clears the flag that the shadowed setter on the line above had just set, so the
                ' choice stays automatic.
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(ByVal value As String)
                ' Example: the old address is localhost on port 5000, the flag is False and the
                ' new address has another host, so default credentials are turned off; if the
                ' caller had set them, they are kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = True) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = False)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = False)) Then
                    MyBase.UseDefaultCredentials = False
                End If
                ' Assigned last, because the test reads the old address.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Caller assignments mark the choice as explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(ByVal value As Boolean)
                MyBase.UseDefaultCredentials = value
                ' Later Url changes will not alter credentials.
                Me.useDefaultCredentialsSetExplicitly = True
            End Set
        End Property

        Public Event getArtikelInformationenTschechienCompleted As getArtikelInformationenTschechienCompletedEventHandler

        ''' <summary>
        ''' Username and Userpass are sent as ordinary string elements in the SOAP body, separate
        ''' from the HTTP credentials governed by UseDefaultCredentials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://devserver.example/tschechien/artikelInformationenTschechien/getArtikelInformationenTschechien", RequestNamespace:="http://devserver.example/tschechien/artikelInformationenTschechien", ResponseNamespace:="http://devserver.example/tschechien/artikelInformationenTschechien", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function getArtikelInformationenTschechien(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Blocks until the response; faults and transport errors are thrown here.
            Dim results() As Object = Me.Invoke("getArtikelInformationenTschechien", New Object() {Username, Userpass, Artikelnummer})
            ' The return value is element 0 of the result array.
            Return CType(results(0), String)
        End Function

        Public Overloads Sub getArtikelInformationenTschechienAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenTschechienAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub

        ''' <summary>
        ''' Returns immediately; userState comes back in the event args and is the key that
        ''' CancelAsync matches.
        ''' </summary>
        Public Overloads Sub getArtikelInformationenTschechienAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenTschechienOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenTschechienOperationCompleted = AddressOf Me.OngetArtikelInformationenTschechienOperationCompleted
            End If
            Me.InvokeAsync("getArtikelInformationenTschechien", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenTschechienOperationCompleted, userState)
        End Sub

        Private Sub OngetArtikelInformationenTschechienOperationCompleted(ByVal arg As Object)
            ' Nothing is raised, and the outcome is lost, if no handler is attached by the time
            ' the call ends.
            If (Not (Me.getArtikelInformationenTschechienCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw outcome so handlers get a String Result.
                RaiseEvent getArtikelInformationenTschechienCompleted(Me, New getArtikelInformationenTschechienCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels the pending call that was started with the same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' True only for localhost, compared case-insensitively, on a port of 1024 or higher;
        ''' Nothing or the empty string give False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' A relative or malformed address makes this throw.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Without an explicit port the scheme's default applies, for example 80 for http,
            ' which is below 1024.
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
    Public Class getArtikelInformationenTschechienCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Response values; only element 0 is read.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call was cancelled or failed, so check Cancelled and Error before
                ' reading Result.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenTschechienCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenTschechienCompletedEventArgs)
    
End Namespace
