' Client for one remote SOAP operation, assortmentRequestXml, which posts one XML string and gets
' one string back, either synchronously or in the background with a completion event. At
' construction the endpoint is read from application settings. The shadowed Url and
' UseDefaultCredentials properties work through a shared flag: when the first endpoint is
' localhost on a port of 1024 or more, default credentials are turned on, and they are turned off
' again if the endpoint is later moved off that host before anyone sets them by hand. Background
' calls pass from assortmentRequestXmlAsync through InvokeAsync to
' OnassortmentRequestXmlOperationCompleted, which raises assortmentRequestXmlCompleted with an
' assortmentRequestXmlCompletedEventArgs.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_belsaro24_Assortment
    
    ''' <summary>
    ''' The base SoapHttpClientProtocol does the HTTP transport and message serialization; this
    ''' class names the operation and manages the endpoint and credential defaults.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="assortmentSoapBinding", [Namespace]:="http://ws.shopservice.example//assortment/services/assortment")>  _
    Public Class AssortmentService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Cached completion callback, built on first use so repeated background calls share it.
        ''' </summary>
        Private assortmentRequestXmlOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays False only while the credential value is the automatic localhost one; that is the
        ''' only state in which the Url setter may reset credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.BelriLin_ws_belsaro24_Assortment_AssortmentService
            ' Because the assignment above used the shadowed setter, the configured address is
            ' what gets tested here.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the property assignment, whose setter forces the flag to True;
                ' clearing it marks the value as automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A starting endpoint that is not local freezes the credential value against later
                ' Url changes.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: with the flag False, switching from localhost port 5000 to a remote
                ' host turns default credentials off; with the flag True, or with the new address
                ' also local, nothing changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored in every case, after the optional credential reset.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Setting the property at all, even to its present value, disables the automatic
                ' reset in the Url setter.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event assortmentRequestXmlCompleted As assortmentRequestXmlCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function assortmentRequestXml(ByVal xml As String) As <System.Xml.Serialization.XmlElementAttribute("assortmentRequestXmlReturn")> String
            ' Synchronous: waits for the reply. xml becomes the only request part, and the first
            ' returned part is the assortmentRequestXmlReturn element as a string. Server faults
            ' arrive as exceptions from Invoke.
            Dim results() As Object = Me.Invoke("assortmentRequestXml", New Object() {xml})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub assortmentRequestXmlAsync(ByVal xml As String)
            Me.assortmentRequestXmlAsync(xml, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub assortmentRequestXmlAsync(ByVal xml As String, ByVal userState As Object)
            ' Ensures only one delegate is ever created for this operation.
            If (Me.assortmentRequestXmlOperationCompleted Is Nothing) Then
                Me.assortmentRequestXmlOperationCompleted = AddressOf Me.OnassortmentRequestXmlOperationCompleted
            End If
            ' Does not wait. The result is posted back to the callback on the synchronization
            ' context captured here, and userState identifies this call to CancelAsync.
            Me.InvokeAsync("assortmentRequestXml", New Object() {xml}, Me.assortmentRequestXmlOperationCompleted, userState)
        End Sub
        
        Private Sub OnassortmentRequestXmlOperationCompleted(ByVal arg As Object)
            ' assortmentRequestXmlCompletedEvent is the compiler-backed field of the event; if
            ' nobody subscribed, nothing is raised.
            If (Not (Me.assortmentRequestXmlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and cancellation go into the args so that reading Result rethrows them.
                RaiseEvent assortmentRequestXmlCompleted(Me, New assortmentRequestXmlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Affects only the outstanding call whose userState matches.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Local means host localhost, compared without regard to letter case, and port 1024 or
        ''' higher. For example, localhost on port 5000 is local, while localhost on port 80 or any
        ''' other host name is not.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' A null or empty address cannot be local.
                Return false
            End If
            ' Throws UriFormatException for a relative or malformed address, which propagates to
            ' the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class assortmentRequestXmlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response parts; only element 0, the returned string, is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws when the call ended in an error or was cancelled, before any value is
                ' returned.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub assortmentRequestXmlCompletedEventHandler(ByVal sender As Object, ByVal e As assortmentRequestXmlCompletedEventArgs)
    
End Namespace
