' Wraps one SOAP operation that looks up information for an Artikelnummer, callable blocking or
' asynchronously with a completion event. The blocking method returns the service's first result
' as a string. The asynchronous one hands a cached callback to InvokeAsync, and that callback
' raises the typed event only when there are subscribers. The endpoint is read from application
' settings at construction. Url and UseDefaultCredentials share a flag, so default credentials
' switched on for a local endpoint are switched off when the address moves to a non-local one,
' unless a caller set them explicitly.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro24_nl_ArtikelInformationen
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ArtikelInformationenNiederlandeSoap", [Namespace]:="http://ws.example/niederlande/artikelInformationenNiederlande")>  _
    Public Class ArtikelInformationenNiederlande
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first asynchronous call and reused for every later one.
        ''' </summary>
        Private getArtikelInformationenNiederlandeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the constructor's automatic choice of default credentials is in force;
        ''' any assignment through UseDefaultCredentials makes it true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.BELSARO_lorvinix_easyScan_ws_belsaro24_nl_ArtikelInformationen_ArtikelInformationenNiederlande
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Going through the property marks the setting explicit, so the next line must
                ' reset the flag for the Url setter to undo it later.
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
                ' Example: with the constructor having chosen localhost on port 8080, assigning a
                ' remote address turns default credentials off. Writing MyBase keeps the flag
                ' false; after an explicit assignment, nothing changes.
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
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, shields the setting from the Url
                ' setter's automatic change.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event getArtikelInformationenNiederlandeCompleted As getArtikelInformationenNiederlandeCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/niederlande/artikelInformationenNiederland"& _ 
            "e/getArtikelInformationenNiederlande", RequestNamespace:="http://ws.example/niederlande/artikelInformationenNiederlande", ResponseNamespace:="http://ws.example/niederlande/artikelInformationenNiederlande", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArtikelInformationenNiederlande(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String) As String
            ' Values are serialized by position against this method's signature, so the array must
            ' keep parameter order; results(0) is the string the service returns.
            Dim results() As Object = Me.Invoke("getArtikelInformationenNiederlande", New Object() {Username, Userpass, Artikelnummer})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getArtikelInformationenNiederlandeAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String)
            Me.getArtikelInformationenNiederlandeAsync(Username, Userpass, Artikelnummer, Nothing)
        End Sub
        
        Public Overloads Sub getArtikelInformationenNiederlandeAsync(ByVal Username As String, ByVal Userpass As String, ByVal Artikelnummer As String, ByVal userState As Object)
            If (Me.getArtikelInformationenNiederlandeOperationCompleted Is Nothing) Then
                Me.getArtikelInformationenNiederlandeOperationCompleted = AddressOf Me.OngetArtikelInformationenNiederlandeOperationCompleted
            End If
            ' Returns at once. userState comes back in the event argument's UserState and is the
            ' key CancelAsync uses to stop this call.
            Me.InvokeAsync("getArtikelInformationenNiederlande", New Object() {Username, Userpass, Artikelnummer}, Me.getArtikelInformationenNiederlandeOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArtikelInformationenNiederlandeOperationCompleted(ByVal arg As Object)
            ' With no subscribers to the event's hidden backing field, the completion data is
            ' dropped without raising anything.
            If (Not (Me.getArtikelInformationenNiederlandeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArtikelInformationenNiederlandeCompleted(Me, New getArtikelInformationenNiederlandeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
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
    Public Class getArtikelInformationenNiederlandeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the framework's result array; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws TargetInvocationException wrapping Error if the call failed, or
                ' InvalidOperationException if it was cancelled, so handlers should check those
                ' properties before reading Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenNiederlandeCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenNiederlandeCompletedEventArgs)
    
End Namespace
