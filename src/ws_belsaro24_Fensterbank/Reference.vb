' Wraps SOAP calls to an order web service and returns the results of asynchronous calls to the
' caller as typed event arguments. Each OrderService operation has a blocking method that returns
' element 0 of the Invoke result as a String. It also has Async overloads that start InvokeAsync
' with a cached callback. That callback wraps the base class's InvokeCompletedEventArgs in the
' matching CompletedEventArgs class and raises the event only when a handler is attached. Reading
' Result then rethrows any failure or cancellation.
Namespace ws_belsaro24_Fensterbank
    
    ''' <summary>
    ''' Completion arguments for an asynchronous call whose reply is a single string. The four
    ''' classes that follow in this namespace are built the same way and differ only in name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getConfigurationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result array handed over from the SOAP layer. Only element 0, the operation's return
        ''' value, is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can construct it. The error, cancel flag and user
        ''' state go to the base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before the array is touched. It raises a TargetInvocationException
                ' wrapping Error when the call failed, otherwise an InvalidOperationException when
                ' it was cancelled. A handler that wants no exception must check Error and
                ' Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element comes back as Nothing, and any element that is not a String
                ' raises InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply array exactly as in getConfigurationCompletedEventArgs. Result below
        ''' applies the same error and cancellation guard before casting element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Same guard as the other classes, so a failed or cancelled call never reaches the
                ' cast below.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getConfigurationIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same reply storage as the classes above; only the class name ties it to a particular
        ''' completed event.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getWindowsillRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array again; element 0 is the only slot the Result getter reads.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getTest2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same storage and guard-then-cast Result as getConfigurationCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace

Namespace ws_belsaro24_order
    
    ''' <summary>
    ''' Client proxy for the order service. SoapHttpClientProtocol handles HTTP transport and XML
    ''' serialization. This class maps each remote operation to a blocking method, two Async
    ''' overloads, a private completion callback and a public Completed event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="orderSoapBinding", [Namespace]:="http://ws.belsaro24.de//order/services/order")>  _
    Public Class OrderService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One cached callback per operation. Each is created on the first Async call of that
        ''' operation and then reused for every later call.
        ''' </summary>
        Private orderRequestXmlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getDeliveryAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getArticleinfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getAmountUnitDescriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself switched on default credentials for a localhost
        ''' endpoint. A non-local starting URL, or any write through the shadowed
        ''' UseDefaultCredentials property, sets it True. From then on the Url setter no longer
        ''' changes credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter. MyBase.Url has not been assigned yet, so the
            ' setter's first test fails and credentials stay untouched.
            Me.Url = My.MySettings.Default.BelriLin_ws_belsaro24_order_OrderService
            ' A localhost endpoint on port 1024 or higher gets the process's default credentials
            ' automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting the shadowed property turns the flag True, so the next line must run
                ' after it to put the flag back to False. Swapping the two lines would keep
                ' default credentials even after the URL moves off localhost.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other endpoint is treated as if the caller had chosen credentials, so later
                ' Url changes never clear UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides: this logic runs only when the proxy is used through an
        ''' OrderService reference. Code holding it as SoapHttpClientProtocol sets the base Url
        ''' directly.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Clears default credentials only when moving from a constructor-configured local
                ' endpoint to a non-local one. Example: the proxy starts at localhost port 8080
                ' with the flag False. Assigning a URL on another host makes all three tests True,
                ' so UseDefaultCredentials becomes False. Assigning localhost port 9090 keeps it
                ' True.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly so this automatic change is not recorded as an
                    ' explicit choice and the flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned last because the test above must read the previous MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any write, even of the current value, counts as an explicit choice and turns off the Url
        ''' setter's automatic reset.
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
        Public Event orderRequestXmlCompleted As orderRequestXmlCompletedEventHandler
        
        '''<remarks/>
        Public Event getDeliveryAddressCompleted As getDeliveryAddressCompletedEventHandler
        
        '''<remarks/>
        Public Event getArticleinfoCompleted As getArticleinfoCompletedEventHandler
        
        '''<remarks/>
        Public Event getAmountUnitDescriptionCompleted As getAmountUnitDescriptionCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function orderRequestXml(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("orderRequestXmlReturn")> String
            ' Invoke reads this method's SOAP attributes and serializes the argument array in
            ' parameter order. It blocks until the reply arrives and throws on a SOAP fault or
            ' transport error.
            Dim results() As Object = Me.Invoke("orderRequestXml", New Object() {requestString})
            ' Element 0 is the deserialized orderRequestXmlReturn element named on the return
            ' type.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub orderRequestXmlAsync(ByVal requestString As String)
            ' Passes Nothing as user state, so a handler cannot tell this call apart from other
            ' calls started the same way.
            Me.orderRequestXmlAsync(requestString, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub orderRequestXmlAsync(ByVal requestString As String, ByVal userState As Object)
            ' Builds the delegate once and keeps it in the field, so repeated calls reuse the same
            ' callback.
            If (Me.orderRequestXmlOperationCompleted Is Nothing) Then
                Me.orderRequestXmlOperationCompleted = AddressOf Me.OnorderRequestXmlOperationCompleted
            End If
            ' Returns at once. The base class captures the caller's synchronization context, so
            ' the callback and the event it raises run there. userState comes back on completion
            ' and is the key CancelAsync uses to find this call.
            Me.InvokeAsync("orderRequestXml", New Object() {requestString}, Me.orderRequestXmlOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for orderRequestXmlAsync; it receives the base class's
        ''' InvokeCompletedEventArgs typed as Object.
        ''' </summary>
        Private Sub OnorderRequestXmlOperationCompleted(ByVal arg As Object)
            ' orderRequestXmlCompletedEvent is the backing field Visual Basic creates for the
            ' event. With no handler attached, the reply, including any error, is dropped
            ' silently.
            If (Not (Me.orderRequestXmlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchecked and only surface when a handler
                ' reads Result.
                RaiseEvent orderRequestXmlCompleted(Me, New orderRequestXmlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDeliveryAddress(ByVal requestString As String) As <System.Xml.Serialization.XmlElementAttribute("getDeliveryAddressReturn")> String
            ' Same blocking pattern as orderRequestXml, with the request string as the only
            ' argument.
            Dim results() As Object = Me.Invoke("getDeliveryAddress", New Object() {requestString})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getDeliveryAddressAsync(ByVal requestString As String)
            Me.getDeliveryAddressAsync(requestString, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getDeliveryAddressAsync(ByVal requestString As String, ByVal userState As Object)
            If (Me.getDeliveryAddressOperationCompleted Is Nothing) Then
                Me.getDeliveryAddressOperationCompleted = AddressOf Me.OngetDeliveryAddressOperationCompleted
            End If
            ' Uses its own cached callback, so completions of different operations are never
            ' routed to the wrong event.
            Me.InvokeAsync("getDeliveryAddress", New Object() {requestString}, Me.getDeliveryAddressOperationCompleted, userState)
        End Sub
        
        Private Sub OngetDeliveryAddressOperationCompleted(ByVal arg As Object)
            ' No handler attached means the completed reply is discarded.
            If (Not (Me.getDeliveryAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getDeliveryAddressCompleted(Me, New getDeliveryAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getArticleinfo(ByVal sXML As String) As <System.Xml.Serialization.XmlElementAttribute("getArticleinfoReturn")> String
            ' In wrapped literal style the parameter name becomes the request element name, so
            ' renaming sXML changes what the server receives.
            Dim results() As Object = Me.Invoke("getArticleinfo", New Object() {sXML})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getArticleinfoAsync(ByVal sXML As String)
            Me.getArticleinfoAsync(sXML, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getArticleinfoAsync(ByVal sXML As String, ByVal userState As Object)
            If (Me.getArticleinfoOperationCompleted Is Nothing) Then
                Me.getArticleinfoOperationCompleted = AddressOf Me.OngetArticleinfoOperationCompleted
            End If
            ' Same lazily cached callback and InvokeAsync pattern as the other operations.
            Me.InvokeAsync("getArticleinfo", New Object() {sXML}, Me.getArticleinfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArticleinfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArticleinfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleinfoCompleted(Me, New getArticleinfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://ib.com", ResponseNamespace:="http://ib.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAmountUnitDescription() As <System.Xml.Serialization.XmlElementAttribute("getAmountUnitDescriptionReturn")> String
            ' New Object(-1) {} is a zero-length array (upper bound -1), matching an operation
            ' that takes no parameters.
            Dim results() As Object = Me.Invoke("getAmountUnitDescription", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAmountUnitDescriptionAsync()
            ' Forwards with Nothing as user state.
            Me.getAmountUnitDescriptionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAmountUnitDescriptionAsync(ByVal userState As Object)
            If (Me.getAmountUnitDescriptionOperationCompleted Is Nothing) Then
                Me.getAmountUnitDescriptionOperationCompleted = AddressOf Me.OngetAmountUnitDescriptionOperationCompleted
            End If
            ' Sends the same empty argument array as the blocking version, with this operation's
            ' own callback.
            Me.InvokeAsync("getAmountUnitDescription", New Object(-1) {}, Me.getAmountUnitDescriptionOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAmountUnitDescriptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.getAmountUnitDescriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Result of these arguments rethrows any error only when a handler reads it.
                RaiseEvent getAmountUnitDescriptionCompleted(Me, New getAmountUnitDescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels the pending call registered under
            ' userState. Its completed event then reports Cancelled, so Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or an empty URL counts as not local and is never parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL throws UriFormatException, which then escapes from the
            ' constructor or the Url setter.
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
    Public Class orderRequestXmlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Completion arguments built by OnorderRequestXmlOperationCompleted, with the same
        ''' guard-then-cast Result as getConfigurationCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getDeliveryAddressCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Built by OngetDeliveryAddressOperationCompleted from the Results array of
        ''' InvokeCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled call before the array is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getArticleinfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Built by OngetArticleinfoOperationCompleted; element 0 holds the getArticleinfoReturn
        ''' string.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getAmountUnitDescriptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Built by OngetAmountUnitDescriptionOperationCompleted; element 0 is the reply to the
        ''' parameterless call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Same cast rules as elsewhere: Nothing stays Nothing, and a non-String element
                ' raises InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub orderRequestXmlCompletedEventHandler(ByVal sender As Object, ByVal e As orderRequestXmlCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getDeliveryAddressCompletedEventHandler(ByVal sender As Object, ByVal e As getDeliveryAddressCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleinfoCompletedEventHandler(ByVal sender As Object, ByVal e As getArticleinfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAmountUnitDescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As getAmountUnitDescriptionCompletedEventArgs)
    
End Namespace
