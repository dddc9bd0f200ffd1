' Wraps a remote SOAP order service as a client class: each public method sends one service
' operation and hands back the service's reply. Each operation has three parts. A blocking method
' packs its arguments positionally and calls the base Invoke. An Async pair caches a
' SendOrPostCallback and calls InvokeAsync. A private handler turns the base completion arguments
' into a public event. The endpoint comes from application settings, and a private flag shared by
' the constructor, Url and UseDefaultCredentials switches Windows default credentials on for a
' localhost endpoint and off again when the URL moves elsewhere.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace ws_lorvinix_OrderV1
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="belsaroTransOrderSoap", [Namespace]:="http://order-transfer.example/public/order/")>  _
    Partial Public Class belsaroTransOrder
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for setZugangPruefenAsync. It is built on that method's first call
        ''' and reused afterwards. Like each SendOrPostCallback field below, it stays Nothing until
        ''' its operation is first started asynchronously, so a client that only makes blocking
        ''' calls never creates any of these delegates.
        ''' </summary>
        Private setZugangPruefenOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Filled by setZugangPruefeneasyOrderAsync. Its handler raises a plain
        ''' AsyncCompletedEventArgs because the operation declares no return value.
        ''' </summary>
        Private setZugangPruefeneasyOrderOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Filled by orderv2Async. The handler it points to forwards the results array, unlike the
        ''' two access-check callbacks above.
        ''' </summary>
        Private orderv2OperationCompleted As System.Threading.SendOrPostCallback

        Private orderCSVStringOperationCompleted As System.Threading.SendOrPostCallback

        Private orderCSVStringplusOperationCompleted As System.Threading.SendOrPostCallback

        Private orderCSVStringplusOrderNumberOperationCompleted As System.Threading.SendOrPostCallback

        Private getcustomernumberOperationCompleted As System.Threading.SendOrPostCallback

        Private getarticledescriptionOperationCompleted As System.Threading.SendOrPostCallback

        Private openTransOrderVersion1OperationCompleted As System.Threading.SendOrPostCallback

        Private openTransOrderVersion1FertigungOperationCompleted As System.Threading.SendOrPostCallback

        Private openTransOrderVersion2OperationCompleted As System.Threading.SendOrPostCallback

        Private openTransOrderVersion_2013_06_14OperationCompleted As System.Threading.SendOrPostCallback

        Private openTransOrderVersionForEasyScanIntern_2014_06_15OperationCompleted As System.Threading.SendOrPostCallback

        Private openTransOrderVersionForEasyScanIntern_2014_12_19OperationCompleted As System.Threading.SendOrPostCallback

        Private openTransOrderVersionThemenshopOperationCompleted As System.Threading.SendOrPostCallback

        Private openTransOrderVersionEasyOrderOperationCompleted As System.Threading.SendOrPostCallback

        Private inventurUebermitteln_2013_06_11OperationCompleted As System.Threading.SendOrPostCallback

        Private BestellungImVersion1ModusUebermitteln_2013_06_13OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Holds a delegate to Onvbh24OfflineWarenkorbOperationCompleted rather than to a handler
        ''' spelled after this field, so searching for the field's name alone will not find its
        ''' handler.
        ''' </summary>
        Private belsaro24OfflineWarenkorbOperationCompleted As System.Threading.SendOrPostCallback

        Private ListBelsaro24OfflineWarenkoerbeOperationCompleted As System.Threading.SendOrPostCallback

        Private LoadBelsaro24OfflineWarenkorbOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Same pattern as the offline cart callback: the stored delegate targets
        ''' Onvbh24ScanBestellvorschlagHinzufuegenOperationCompleted.
        ''' </summary>
        Private belsaro24ScanBestellvorschlagHinzufuegenOperationCompleted As System.Threading.SendOrPostCallback

        Private ListBelsaro24OfflineScanWarenkoerbeOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Last of the per-operation callbacks. There is one field for each of the twenty-four
        ''' operations, and each is assigned only inside its own Async overload.
        ''' </summary>
        Private LoadBelsaro24OfflineScanWarenkorbOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once UseDefaultCredentials counts as a deliberate choice: either a caller set it
        ''' through the shadowed property, or the constructor started on a non-local endpoint. While
        ''' it is False, the Url setter may switch off default credentials that the constructor
        ''' turned on for a localhost endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Points the client at the endpoint stored in application settings and decides the initial
        ''' credential mode from that URL alone.
        ''' </summary>
        Public Sub New()
            ' Base construction must come before the assignments below, since both Url and
            ' UseDefaultCredentials keep their values in the base class.
            MyBase.New
            ' Assigns through the shadowed Url property below, so the same credential rule applies
            ' as for any later change. Changing the setting value in configuration redirects the
            ' client without touching this code.
            Me.Url = Global.BelriLin.My.MySettings.Default.BelriLin_ws_lorvinix_OrderV1_belsaroTransOrder
            ' Example: a settings URL with host localhost and port 8080 takes the first branch.
            ' Host localhost with port 80, or any other host name, takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Goes through the shadowed setter, which sets useDefaultCredentialsSetExplicitly
                ' to True as a side effect.
                Me.UseDefaultCredentials = true
                ' Must follow the line above, because it undoes that side effect. Marking the
                ' credentials as automatic lets a later move to a non-local URL clear them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting URL counts as an explicit choice. Later Url changes then
                ' never alter UseDefaultCredentials by themselves, even if a caller switches to a
                ' localhost URL afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows rather than Overrides, so this logic runs only when the client is used
        ''' through a belsaroTransOrder reference. Code holding it as a SoapHttpClientProtocol sets
        ''' the base Url directly and skips the credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Clears default credentials only when three things hold: the current URL is
                ' local, the credentials were turned on automatically, and the new URL is not
                ' local. Example: a client constructed for localhost port 8080 and then set to a
                ' remote host on port 443 gives True, True, True, so default credentials are
                ' dropped. Had the caller set UseDefaultCredentials itself, the flag would be True
                ' and nothing would change.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly instead of Me.UseDefaultCredentials. This
                    ' keeps useDefaultCredentialsSetExplicitly False, so the automatic state is
                    ' not mistaken for a caller's choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the check, because the check reads the old URL from
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed so that any caller assignment, even one that repeats the current value, is
        ''' remembered as explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' After this, the Url setter leaves the credential mode alone for the rest of the
                ' object's life. Only the constructor ever sets the flag to False.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised from OnsetZugangPruefenOperationCompleted once setZugangPruefenAsync finishes,
        ''' fails or is cancelled. Its arguments carry only Error, Cancelled and UserState. Like
        ''' every Completed event here, it runs on the synchronization context captured when the
        ''' Async call started, which in a UI application is the thread that made the call.
        ''' </summary>
        Public Event setZugangPruefenCompleted As setZugangPruefenCompletedEventHandler
        
        Public Event setZugangPruefeneasyOrderCompleted As setZugangPruefeneasyOrderCompletedEventHandler
        
        ''' <summary>
        ''' Its arguments object is built from the base results array, so handlers reach the
        ''' service's reply through orderv2CompletedEventArgs instead of a return value.
        ''' </summary>
        Public Event orderv2Completed As orderv2CompletedEventHandler
        
        Public Event orderCSVStringCompleted As orderCSVStringCompletedEventHandler
        
        Public Event orderCSVStringplusCompleted As orderCSVStringplusCompletedEventHandler
        
        Public Event orderCSVStringplusOrderNumberCompleted As orderCSVStringplusOrderNumberCompletedEventHandler
        
        ''' <summary>
        ''' Raised once per getcustomernumberAsync call. With several calls pending at once,
        ''' handlers can tell them apart only by UserState.
        ''' </summary>
        Public Event getcustomernumberCompleted As getcustomernumberCompletedEventHandler
        
        Public Event getarticledescriptionCompleted As getarticledescriptionCompletedEventHandler
        
        Public Event openTransOrderVersion1Completed As openTransOrderVersion1CompletedEventHandler
        
        Public Event openTransOrderVersion1FertigungCompleted As openTransOrderVersion1FertigungCompletedEventHandler
        
        Public Event openTransOrderVersion2Completed As openTransOrderVersion2CompletedEventHandler
        
        Public Event openTransOrderVersion_2013_06_14Completed As openTransOrderVersion_2013_06_14CompletedEventHandler
        
        Public Event openTransOrderVersionForEasyScanIntern_2014_06_15Completed As openTransOrderVersionForEasyScanIntern_2014_06_15CompletedEventHandler
        
        Public Event openTransOrderVersionForEasyScanIntern_2014_12_19Completed As openTransOrderVersionForEasyScanIntern_2014_12_19CompletedEventHandler
        
        Public Event openTransOrderVersionThemenshopCompleted As openTransOrderVersionThemenshopCompletedEventHandler
        
        Public Event openTransOrderVersionEasyOrderCompleted As openTransOrderVersionEasyOrderCompletedEventHandler
        
        Public Event inventurUebermitteln_2013_06_11Completed As inventurUebermitteln_2013_06_11CompletedEventHandler
        
        Public Event BestellungImVersion1ModusUebermitteln_2013_06_13Completed As BestellungImVersion1ModusUebermitteln_2013_06_13CompletedEventHandler
        
        ''' <summary>
        ''' Raised by the handler named Onvbh24OfflineWarenkorbOperationCompleted.
        ''' </summary>
        Public Event belsaro24OfflineWarenkorbCompleted As belsaro24OfflineWarenkorbCompletedEventHandler
        
        Public Event ListBelsaro24OfflineWarenkoerbeCompleted As ListBelsaro24OfflineWarenkoerbeCompletedEventHandler
        
        Public Event LoadBelsaro24OfflineWarenkorbCompleted As LoadBelsaro24OfflineWarenkorbCompletedEventHandler
        
        ''' <summary>
        ''' Raised by Onvbh24ScanBestellvorschlagHinzufuegenOperationCompleted.
        ''' </summary>
        Public Event belsaro24ScanBestellvorschlagHinzufuegenCompleted As belsaro24ScanBestellvorschlagHinzufuegenCompletedEventHandler
        
        Public Event ListBelsaro24OfflineScanWarenkoerbeCompleted As ListBelsaro24OfflineScanWarenkoerbeCompletedEventHandler
        
        ''' <summary>
        ''' An event with no subscribers costs almost nothing at completion, because each handler
        ''' checks the event's backing field before building any arguments.
        ''' </summary>
        Public Event LoadBelsaro24OfflineScanWarenkorbCompleted As LoadBelsaro24OfflineScanWarenkorbCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal with wrapped parameters. The request body is one element named after
        ''' the operation in the service namespace, with one child element per parameter named after
        ''' that parameter. The first attribute string is sent as the SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/setZugangPruefen", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub setZugangPruefen(ByVal Kundennummer As String)
            ' The string must match this VB method's name, because Invoke looks up the parameter
            ' and return mappings by it. The returned array is discarded since the operation
            ' declares no result. A SOAP fault from the service surfaces here as a SoapException,
            ' and a transport failure as a WebException.
            Me.Invoke("setZugangPruefen", New Object() {Kundennummer})
        End Sub
        
        ''' <summary>
        ''' Starts the call with userState Nothing, so the Completed handler cannot tell this call
        ''' apart from others by state, and CancelAsync cannot single it out.
        ''' </summary>
        Public Overloads Sub setZugangPruefenAsync(ByVal Kundennummer As String)
            Me.setZugangPruefenAsync(Kundennummer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request is started. The outcome, including any exception, arrives
        ''' only through setZugangPruefenCompleted and is never thrown from this method.
        ''' </summary>
        Public Overloads Sub setZugangPruefenAsync(ByVal Kundennummer As String, ByVal userState As Object)
            ' The delegate is created once and kept in the field so repeated calls reuse one
            ' instance. The check is not synchronized, so two threads making the first call
            ' together may each assign one, and both point at the same handler.
            If (Me.setZugangPruefenOperationCompleted Is Nothing) Then
                Me.setZugangPruefenOperationCompleted = AddressOf Me.OnsetZugangPruefenOperationCompleted
            End If
            ' The userState passed here comes back to OnsetZugangPruefenOperationCompleted in
            ' InvokeCompletedEventArgs.UserState. It is also the value CancelAsync uses to find
            ' this call. It is never sent to the service.
            Me.InvokeAsync("setZugangPruefen", New Object() {Kundennummer}, Me.setZugangPruefenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback target for InvokeAsync. arg is typed Object because SendOrPostCallback takes a
        ''' single Object, and the base class passes an InvokeCompletedEventArgs in it.
        ''' </summary>
        Private Sub OnsetZugangPruefenOperationCompleted(ByVal arg As Object)
            ' setZugangPruefenCompletedEvent is the hidden backing field VB creates for the event.
            ' Testing it for Nothing skips the cast and the allocation when nobody has subscribed.
            If (Not (Me.setZugangPruefenCompletedEvent) Is Nothing) Then
                ' CType throws InvalidCastException for anything but InvokeCompletedEventArgs.
                ' This handler is reached only through the cached delegate handed to InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results are not forwarded because the operation has no return value, so the
                ' standard AsyncCompletedEventArgs is enough.
                RaiseEvent setZugangPruefenCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same message shape as setZugangPruefen under its own operation name and SOAPAction. Both
        ''' take only a Kundennummer and return nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/setZugangPruefeneasyOrder", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub setZugangPruefeneasyOrder(ByVal Kundennummer As String)
            ' Blocks until the service answers or the request fails, for example when the base
            ' class Timeout elapses.
            Me.Invoke("setZugangPruefeneasyOrder", New Object() {Kundennummer})
        End Sub
        
        Public Overloads Sub setZugangPruefeneasyOrderAsync(ByVal Kundennummer As String)
            Me.setZugangPruefeneasyOrderAsync(Kundennummer, Nothing)
        End Sub
        
        Public Overloads Sub setZugangPruefeneasyOrderAsync(ByVal Kundennummer As String, ByVal userState As Object)
            If (Me.setZugangPruefeneasyOrderOperationCompleted Is Nothing) Then
                Me.setZugangPruefeneasyOrderOperationCompleted = AddressOf Me.OnsetZugangPruefeneasyOrderOperationCompleted
            End If
            ' Kundennummer is the only payload. A Nothing value is handed to the serializer
            ' unchanged.
            Me.InvokeAsync("setZugangPruefeneasyOrder", New Object() {Kundennummer}, Me.setZugangPruefeneasyOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnsetZugangPruefeneasyOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.setZugangPruefeneasyOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like the other access check, this raises plain AsyncCompletedEventArgs. Error
                ' holds the exception the blocking form would have thrown, such as a SoapException
                ' for a service fault.
                RaiseEvent setZugangPruefeneasyOrderCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends user and pass as plain string elements next to an order element. The order class
        ''' declares no members, so XmlSerializer writes that element without any child content.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/orderv2", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function orderv2(ByVal user As String, ByVal pass As String, ByVal order As order) As String
            ' The order user, pass, order must match this method's parameter order, because Invoke
            ' pairs the array entries with the serialized parameter elements by position.
            Dim results() As Object = Me.Invoke("orderv2", New Object() {user, pass, order})
            ' A wrapped response with one return value comes back as a one-element array, so index
            ' 0 is the service's reply. CType casts the boxed reference to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub orderv2Async(ByVal user As String, ByVal pass As String, ByVal order As order)
            Me.orderv2Async(user, pass, order, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same argument order as the blocking orderv2. The extra userState travels only with the
        ''' local completion and is not part of the request.
        ''' </summary>
        Public Overloads Sub orderv2Async(ByVal user As String, ByVal pass As String, ByVal order As order, ByVal userState As Object)
            If (Me.orderv2OperationCompleted Is Nothing) Then
                Me.orderv2OperationCompleted = AddressOf Me.Onorderv2OperationCompleted
            End If
            Me.InvokeAsync("orderv2", New Object() {user, pass, order}, Me.orderv2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Unlike the access-check handlers, this one passes invokeArgs.Results to
        ''' orderv2CompletedEventArgs so subscribers can read the reply.
        ''' </summary>
        Private Sub Onorderv2OperationCompleted(ByVal arg As Object)
            If (Not (Me.orderv2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent orderv2Completed(Me, New orderv2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The whole order travels as one string element, and the proxy does no CSV formatting.
        ''' Delimiters in the text are sent as they are; only XML special characters are escaped by
        ''' the serializer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/orderCSVString", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function orderCSVString(ByVal user As String, ByVal pass As String, ByVal CSVOrderString As String) As String
            Dim results() As Object = Me.Invoke("orderCSVString", New Object() {user, pass, CSVOrderString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub orderCSVStringAsync(ByVal user As String, ByVal pass As String, ByVal CSVOrderString As String)
            Me.orderCSVStringAsync(user, pass, CSVOrderString, Nothing)
        End Sub
        
        Public Overloads Sub orderCSVStringAsync(ByVal user As String, ByVal pass As String, ByVal CSVOrderString As String, ByVal userState As Object)
            If (Me.orderCSVStringOperationCompleted Is Nothing) Then
                Me.orderCSVStringOperationCompleted = AddressOf Me.OnorderCSVStringOperationCompleted
            End If
            ' Three values in the order user, pass, CSVOrderString. The async and blocking arrays
            ' must keep this order; if they were swapped, the service would read the CSV text as
            ' the password.
            Me.InvokeAsync("orderCSVString", New Object() {user, pass, CSVOrderString}, Me.orderCSVStringOperationCompleted, userState)
        End Sub
        
        Private Sub OnorderCSVStringOperationCompleted(ByVal arg As Object)
            If (Not (Me.orderCSVStringCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent orderCSVStringCompleted(Me, New orderCSVStringCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends orderCSVString with lucsoftwareversion as the third parameter, which moves
        ''' CSVOrderString to the fourth position.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/orderCSVStringplus", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function orderCSVStringplus(ByVal user As String, ByVal pass As String, ByVal lucsoftwareversion As String, ByVal CSVOrderString As String) As String
            ' Four values: index 2 is lucsoftwareversion and index 3 is CSVOrderString, matching
            ' the declared parameters.
            Dim results() As Object = Me.Invoke("orderCSVStringplus", New Object() {user, pass, lucsoftwareversion, CSVOrderString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub orderCSVStringplusAsync(ByVal user As String, ByVal pass As String, ByVal lucsoftwareversion As String, ByVal CSVOrderString As String)
            Me.orderCSVStringplusAsync(user, pass, lucsoftwareversion, CSVOrderString, Nothing)
        End Sub
        
        Public Overloads Sub orderCSVStringplusAsync(ByVal user As String, ByVal pass As String, ByVal lucsoftwareversion As String, ByVal CSVOrderString As String, ByVal userState As Object)
            If (Me.orderCSVStringplusOperationCompleted Is Nothing) Then
                Me.orderCSVStringplusOperationCompleted = AddressOf Me.OnorderCSVStringplusOperationCompleted
            End If
            Me.InvokeAsync("orderCSVStringplus", New Object() {user, pass, lucsoftwareversion, CSVOrderString}, Me.orderCSVStringplusOperationCompleted, userState)
        End Sub
        
        Private Sub OnorderCSVStringplusOperationCompleted(ByVal arg As Object)
            If (Not (Me.orderCSVStringplusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent orderCSVStringplusCompleted(Me, New orderCSVStringplusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds ordernumber as the fifth and last parameter after the CSV text. The first four keep
        ''' the positions they have in orderCSVStringplus.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/orderCSVStringplusOrderNumber", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function orderCSVStringplusOrderNumber(ByVal user As String, ByVal pass As String, ByVal lucsoftwareversion As String, ByVal CSVOrderString As String, ByVal ordernumber As String) As String
            Dim results() As Object = Me.Invoke("orderCSVStringplusOrderNumber", New Object() {user, pass, lucsoftwareversion, CSVOrderString, ordernumber})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub orderCSVStringplusOrderNumberAsync(ByVal user As String, ByVal pass As String, ByVal lucsoftwareversion As String, ByVal CSVOrderString As String, ByVal ordernumber As String)
            Me.orderCSVStringplusOrderNumberAsync(user, pass, lucsoftwareversion, CSVOrderString, ordernumber, Nothing)
        End Sub
        
        Public Overloads Sub orderCSVStringplusOrderNumberAsync(ByVal user As String, ByVal pass As String, ByVal lucsoftwareversion As String, ByVal CSVOrderString As String, ByVal ordernumber As String, ByVal userState As Object)
            If (Me.orderCSVStringplusOrderNumberOperationCompleted Is Nothing) Then
                Me.orderCSVStringplusOrderNumberOperationCompleted = AddressOf Me.OnorderCSVStringplusOrderNumberOperationCompleted
            End If
            ' Five values plus userState. Only the five values are serialized into the request
            ' body.
            Me.InvokeAsync("orderCSVStringplusOrderNumber", New Object() {user, pass, lucsoftwareversion, CSVOrderString, ordernumber}, Me.orderCSVStringplusOrderNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnorderCSVStringplusOrderNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.orderCSVStringplusOrderNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds orderCSVStringplusOrderNumberCompletedEventArgs from the same kind of
                ' Results array that the blocking method reads index 0 from.
                RaiseEvent orderCSVStringplusOrderNumberCompleted(Me, New orderCSVStringplusOrderNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only a name and a password. Its parameters are named username and userpass, not
        ''' user and pass as in the order methods. With wrapped literal style those names become the
        ''' element names the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/getcustomernumber", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getcustomernumber(ByVal username As String, ByVal userpass As String) As String
            Dim results() As Object = Me.Invoke("getcustomernumber", New Object() {username, userpass})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getcustomernumberAsync(ByVal username As String, ByVal userpass As String)
            Me.getcustomernumberAsync(username, userpass, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState may be any object, such as a request id, and it comes back unchanged in
        ''' getcustomernumberCompleted.
        ''' </summary>
        Public Overloads Sub getcustomernumberAsync(ByVal username As String, ByVal userpass As String, ByVal userState As Object)
            If (Me.getcustomernumberOperationCompleted Is Nothing) Then
                Me.getcustomernumberOperationCompleted = AddressOf Me.OngetcustomernumberOperationCompleted
            End If
            Me.InvokeAsync("getcustomernumber", New Object() {username, userpass}, Me.getcustomernumberOperationCompleted, userState)
        End Sub
        
        Private Sub OngetcustomernumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.getcustomernumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getcustomernumberCompleted(Me, New getcustomernumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends artikelnumber after the credentials. Element names again come from the parameter
        ''' names, so renaming a parameter in VB changes the request XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/getarticledescription", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getarticledescription(ByVal username As String, ByVal userpass As String, ByVal artikelnumber As String) As String
            ' Three values in signature order. The method returns whatever string the service puts
            ' in its response, and the proxy adds no interpretation of its own.
            Dim results() As Object = Me.Invoke("getarticledescription", New Object() {username, userpass, artikelnumber})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getarticledescriptionAsync(ByVal username As String, ByVal userpass As String, ByVal artikelnumber As String)
            Me.getarticledescriptionAsync(username, userpass, artikelnumber, Nothing)
        End Sub
        
        Public Overloads Sub getarticledescriptionAsync(ByVal username As String, ByVal userpass As String, ByVal artikelnumber As String, ByVal userState As Object)
            If (Me.getarticledescriptionOperationCompleted Is Nothing) Then
                Me.getarticledescriptionOperationCompleted = AddressOf Me.OngetarticledescriptionOperationCompleted
            End If
            Me.InvokeAsync("getarticledescription", New Object() {username, userpass, artikelnumber}, Me.getarticledescriptionOperationCompleted, userState)
        End Sub
        
        Private Sub OngetarticledescriptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.getarticledescriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getarticledescriptionCompleted(Me, New getarticledescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Twenty-two parameters. The belsaro24 credentials and key come first, then
        ''' Laenderkennung, Kundennummer, Kommission, Kostenstelle and Artikel, then three
        ''' AuftragsInfo strings, the LiefAdr fields, Lieferart, and the Boolean
        ''' TeillieferungErlauben last. The Max60Zeichen limit in the names is not enforced here;
        ''' text of any length is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/openTransOrderVersion1", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function openTransOrderVersion1(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean) As String
            ' Index 21 is TeillieferungErlauben, the only non-string value, serialized as an XML
            ' boolean (true or false). Every other entry is a string and is sent as it is.
            Dim results() As Object = Me.Invoke("openTransOrderVersion1", New Object() {belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all twenty-two values and adds Nothing as userState.
        ''' </summary>
        Public Overloads Sub openTransOrderVersion1Async(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean)
            Me.openTransOrderVersion1Async(belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Nothing)
        End Sub
        
        Public Overloads Sub openTransOrderVersion1Async(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal userState As Object)
            If (Me.openTransOrderVersion1OperationCompleted Is Nothing) Then
                Me.openTransOrderVersion1OperationCompleted = AddressOf Me.OnopenTransOrderVersion1OperationCompleted
            End If
            ' This array must match the one in the blocking openTransOrderVersion1 in content and
            ' order. The two lists are kept separately, so a signature change needs both arrays
            ' and both Async overloads updated.
            Me.InvokeAsync("openTransOrderVersion1", New Object() {belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben}, Me.openTransOrderVersion1OperationCompleted, userState)
        End Sub
        
        Private Sub OnopenTransOrderVersion1OperationCompleted(ByVal arg As Object)
            If (Not (Me.openTransOrderVersion1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the reply through openTransOrderVersion1CompletedEventArgs.
                ' This class only forwards Results and never looks inside it.
                RaiseEvent openTransOrderVersion1Completed(Me, New openTransOrderVersion1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same twenty-two parameters in the same order as openTransOrderVersion1. Only the
        ''' operation name, and so the SOAPAction and wrapper element, differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/openTransOrderVersion1Fertigung", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function openTransOrderVersion1Fertigung(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean) As String
            Dim results() As Object = Me.Invoke("openTransOrderVersion1Fertigung", New Object() {belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub openTransOrderVersion1FertigungAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean)
            Me.openTransOrderVersion1FertigungAsync(belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Nothing)
        End Sub
        
        Public Overloads Sub openTransOrderVersion1FertigungAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal userState As Object)
            If (Me.openTransOrderVersion1FertigungOperationCompleted Is Nothing) Then
                Me.openTransOrderVersion1FertigungOperationCompleted = AddressOf Me.OnopenTransOrderVersion1FertigungOperationCompleted
            End If
            ' Has the same twenty-two entries as the openTransOrderVersion1Async array. Only the
            ' operation name string and the callback field differ.
            Me.InvokeAsync("openTransOrderVersion1Fertigung", New Object() {belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben}, Me.openTransOrderVersion1FertigungOperationCompleted, userState)
        End Sub
        
        Private Sub OnopenTransOrderVersion1FertigungOperationCompleted(ByVal arg As Object)
            If (Not (Me.openTransOrderVersion1FertigungCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent openTransOrderVersion1FertigungCompleted(Me, New openTransOrderVersion1FertigungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Twenty-four parameters. The belsaro24 username and password are gone, Auftragsart and
        ''' SoftwarenameUndVersion take the first two slots, Kundenname follows Kundennummer, and
        ''' Wunschliefertermin is appended after the Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/openTransOrderVersion2", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function openTransOrderVersion2(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String) As String
            ' Wunschliefertermin is a string, so the proxy applies no date format and the caller's
            ' text reaches the service unchanged. The Boolean sits at index 22, one place later
            ' than in the openTransOrderVersion1 calls.
            Dim results() As Object = Me.Invoke("openTransOrderVersion2", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub openTransOrderVersion2Async(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String)
            Me.openTransOrderVersion2Async(Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin, Nothing)
        End Sub
        
        Public Overloads Sub openTransOrderVersion2Async(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String, ByVal userState As Object)
            If (Me.openTransOrderVersion2OperationCompleted Is Nothing) Then
                Me.openTransOrderVersion2OperationCompleted = AddressOf Me.OnopenTransOrderVersion2OperationCompleted
            End If
            Me.InvokeAsync("openTransOrderVersion2", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin}, Me.openTransOrderVersion2OperationCompleted, userState)
        End Sub
        
        Private Sub OnopenTransOrderVersion2OperationCompleted(ByVal arg As Object)
            If (Not (Me.openTransOrderVersion2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent openTransOrderVersion2Completed(Me, New openTransOrderVersion2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as openTransOrderVersion2 except that LiefAdrHausnummer is inserted directly after
        ''' LiefAdrStrasse, giving twenty-five parameters. Every later value, including the Boolean
        ''' now at index 23, moves one slot to the right.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/openTransOrderVersion_2013_06_14", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function openTransOrderVersion_2013_06_14(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrHausnummer As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String) As String
            Dim results() As Object = Me.Invoke("openTransOrderVersion_2013_06_14", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrHausnummer, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub openTransOrderVersion_2013_06_14Async(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrHausnummer As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String)
            Me.openTransOrderVersion_2013_06_14Async(Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrHausnummer, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin, Nothing)
        End Sub
        
        Public Overloads Sub openTransOrderVersion_2013_06_14Async(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrHausnummer As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String, ByVal userState As Object)
            If (Me.openTransOrderVersion_2013_06_14OperationCompleted Is Nothing) Then
                Me.openTransOrderVersion_2013_06_14OperationCompleted = AddressOf Me.OnopenTransOrderVersion_2013_06_14OperationCompleted
            End If
            ' The array is not checked against the signature at compile time, so LiefAdrHausnummer
            ' must be kept by hand in its slot between LiefAdrStrasse and LiefAdrPLZ.
            Me.InvokeAsync("openTransOrderVersion_2013_06_14", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrHausnummer, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin}, Me.openTransOrderVersion_2013_06_14OperationCompleted, userState)
        End Sub
        
        Private Sub OnopenTransOrderVersion_2013_06_14OperationCompleted(ByVal arg As Object)
            If (Not (Me.openTransOrderVersion_2013_06_14CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent openTransOrderVersion_2013_06_14Completed(Me, New openTransOrderVersion_2013_06_14CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list as the method above that added LiefAdrHausnummer. Only the operation
        ''' name, and so the SOAPAction and wrapper element, differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/openTransOrderVersionForEasyScanIntern_2014_06_15", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function openTransOrderVersionForEasyScanIntern_2014_06_15(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrHausnummer As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String) As String
            Dim results() As Object = Me.Invoke("openTransOrderVersionForEasyScanIntern_2014_06_15", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrHausnummer, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub openTransOrderVersionForEasyScanIntern_2014_06_15Async(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrHausnummer As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String)
            Me.openTransOrderVersionForEasyScanIntern_2014_06_15Async(Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrHausnummer, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin, Nothing)
        End Sub
        
        Public Overloads Sub openTransOrderVersionForEasyScanIntern_2014_06_15Async(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrHausnummer As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String, ByVal userState As Object)
            If (Me.openTransOrderVersionForEasyScanIntern_2014_06_15OperationCompleted Is Nothing) Then
                Me.openTransOrderVersionForEasyScanIntern_2014_06_15OperationCompleted = AddressOf Me.OnopenTransOrderVersionForEasyScanIntern_2014_06_15OperationCompleted
            End If
            Me.InvokeAsync("openTransOrderVersionForEasyScanIntern_2014_06_15", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrHausnummer, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin}, Me.openTransOrderVersionForEasyScanIntern_2014_06_15OperationCompleted, userState)
        End Sub
        
        Private Sub OnopenTransOrderVersionForEasyScanIntern_2014_06_15OperationCompleted(ByVal arg As Object)
            If (Not (Me.openTransOrderVersionForEasyScanIntern_2014_06_15CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent openTransOrderVersionForEasyScanIntern_2014_06_15Completed(Me, New openTransOrderVersionForEasyScanIntern_2014_06_15CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds archivierungsnummer as the twenty-sixth and final parameter to the twenty-five of
        ''' the other EasyScanIntern call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/openTransOrderVersionForEasyScanIntern_2014_12_19", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function openTransOrderVersionForEasyScanIntern_2014_12_19(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrHausnummer As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String, ByVal archivierungsnummer As String) As String
            ' archivierungsnummer is index 25, after Wunschliefertermin, and the first twenty-five
            ' values keep their positions.
            Dim results() As Object = Me.Invoke("openTransOrderVersionForEasyScanIntern_2014_12_19", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrHausnummer, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin, archivierungsnummer})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub openTransOrderVersionForEasyScanIntern_2014_12_19Async(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrHausnummer As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String, ByVal archivierungsnummer As String)
            Me.openTransOrderVersionForEasyScanIntern_2014_12_19Async(Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrHausnummer, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin, archivierungsnummer, Nothing)
        End Sub
        
        Public Overloads Sub openTransOrderVersionForEasyScanIntern_2014_12_19Async(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrHausnummer As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String, ByVal archivierungsnummer As String, ByVal userState As Object)
            If (Me.openTransOrderVersionForEasyScanIntern_2014_12_19OperationCompleted Is Nothing) Then
                Me.openTransOrderVersionForEasyScanIntern_2014_12_19OperationCompleted = AddressOf Me.OnopenTransOrderVersionForEasyScanIntern_2014_12_19OperationCompleted
            End If
            Me.InvokeAsync("openTransOrderVersionForEasyScanIntern_2014_12_19", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrHausnummer, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin, archivierungsnummer}, Me.openTransOrderVersionForEasyScanIntern_2014_12_19OperationCompleted, userState)
        End Sub
        
        Private Sub OnopenTransOrderVersionForEasyScanIntern_2014_12_19OperationCompleted(ByVal arg As Object)
            If (Not (Me.openTransOrderVersionForEasyScanIntern_2014_12_19CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent openTransOrderVersionForEasyScanIntern_2014_12_19Completed(Me, New openTransOrderVersionForEasyScanIntern_2014_12_19CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reuses the twenty-four-parameter layout of openTransOrderVersion2, without
        ''' LiefAdrHausnummer, under its own operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/openTransOrderVersionThemenshop", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function openTransOrderVersionThemenshop(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String) As String
            Dim results() As Object = Me.Invoke("openTransOrderVersionThemenshop", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub openTransOrderVersionThemenshopAsync(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String)
            Me.openTransOrderVersionThemenshopAsync(Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin, Nothing)
        End Sub
        
        Public Overloads Sub openTransOrderVersionThemenshopAsync(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String, ByVal userState As Object)
            If (Me.openTransOrderVersionThemenshopOperationCompleted Is Nothing) Then
                Me.openTransOrderVersionThemenshopOperationCompleted = AddressOf Me.OnopenTransOrderVersionThemenshopOperationCompleted
            End If
            Me.InvokeAsync("openTransOrderVersionThemenshop", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin}, Me.openTransOrderVersionThemenshopOperationCompleted, userState)
        End Sub
        
        Private Sub OnopenTransOrderVersionThemenshopOperationCompleted(ByVal arg As Object)
            If (Not (Me.openTransOrderVersionThemenshopCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent openTransOrderVersionThemenshopCompleted(Me, New openTransOrderVersionThemenshopCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The openTransOrderVersion2 layout plus AltCustomerOrderID as the twenty-fifth parameter.
        ''' There is no LiefAdrHausnummer, so no earlier value changes position.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/openTransOrderVersionEasyOrder", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function openTransOrderVersionEasyOrder(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String, ByVal AltCustomerOrderID As String) As String
            ' Index 24 is AltCustomerOrderID. Index 16 is still LiefAdrPLZ, where the Hausnummer
            ' variants have LiefAdrHausnummer.
            Dim results() As Object = Me.Invoke("openTransOrderVersionEasyOrder", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin, AltCustomerOrderID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub openTransOrderVersionEasyOrderAsync(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String, ByVal AltCustomerOrderID As String)
            Me.openTransOrderVersionEasyOrderAsync(Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin, AltCustomerOrderID, Nothing)
        End Sub
        
        Public Overloads Sub openTransOrderVersionEasyOrderAsync(ByVal Auftragsart As String, ByVal SoftwarenameUndVersion As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal AuftragsInfo1Max60Zeichen As String, ByVal AuftragsInfo2Max60Zeichen As String, ByVal AuftragsInfo3Max60Zeichen As String, ByVal LiefAdrName1 As String, ByVal LiefAdrName2 As String, ByVal LiefAdrName3 As String, ByVal LiefAdrStrasse As String, ByVal LiefAdrPLZ As String, ByVal LiefAdrOrt As String, ByVal LiefAdrLand As String, ByVal LiefAdrKontaktName As String, ByVal LiefAdrKontaktTel As String, ByVal Lieferart As String, ByVal TeillieferungErlauben As Boolean, ByVal Wunschliefertermin As String, ByVal AltCustomerOrderID As String, ByVal userState As Object)
            If (Me.openTransOrderVersionEasyOrderOperationCompleted Is Nothing) Then
                Me.openTransOrderVersionEasyOrderOperationCompleted = AddressOf Me.OnopenTransOrderVersionEasyOrderOperationCompleted
            End If
            Me.InvokeAsync("openTransOrderVersionEasyOrder", New Object() {Auftragsart, SoftwarenameUndVersion, key, Laenderkennung, Kundennummer, Kundenname, Kommission, Kostenstelle, Artikel, AuftragsInfo1Max60Zeichen, AuftragsInfo2Max60Zeichen, AuftragsInfo3Max60Zeichen, LiefAdrName1, LiefAdrName2, LiefAdrName3, LiefAdrStrasse, LiefAdrPLZ, LiefAdrOrt, LiefAdrLand, LiefAdrKontaktName, LiefAdrKontaktTel, Lieferart, TeillieferungErlauben, Wunschliefertermin, AltCustomerOrderID}, Me.openTransOrderVersionEasyOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnopenTransOrderVersionEasyOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.openTransOrderVersionEasyOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent openTransOrderVersionEasyOrderCompleted(Me, New openTransOrderVersionEasyOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six string parameters, with key first and the data block in inventurstring second. No
        ''' username or password pair is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/inventurUebermitteln_2013_06_11", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function inventurUebermitteln_2013_06_11(ByVal key As String, ByVal inventurstring As String, ByVal SoftwarenameUndVersion As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String) As String
            Dim results() As Object = Me.Invoke("inventurUebermitteln_2013_06_11", New Object() {key, inventurstring, SoftwarenameUndVersion, Kundennummer, Kundenname, Kommission})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub inventurUebermitteln_2013_06_11Async(ByVal key As String, ByVal inventurstring As String, ByVal SoftwarenameUndVersion As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String)
            Me.inventurUebermitteln_2013_06_11Async(key, inventurstring, SoftwarenameUndVersion, Kundennummer, Kundenname, Kommission, Nothing)
        End Sub
        
        Public Overloads Sub inventurUebermitteln_2013_06_11Async(ByVal key As String, ByVal inventurstring As String, ByVal SoftwarenameUndVersion As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal userState As Object)
            If (Me.inventurUebermitteln_2013_06_11OperationCompleted Is Nothing) Then
                Me.inventurUebermitteln_2013_06_11OperationCompleted = AddressOf Me.OninventurUebermitteln_2013_06_11OperationCompleted
            End If
            ' Six entries in the order key, inventurstring, SoftwarenameUndVersion, Kundennummer,
            ' Kundenname, Kommission. key comes first here, whereas the openTrans calls have it
            ' third.
            Me.InvokeAsync("inventurUebermitteln_2013_06_11", New Object() {key, inventurstring, SoftwarenameUndVersion, Kundennummer, Kundenname, Kommission}, Me.inventurUebermitteln_2013_06_11OperationCompleted, userState)
        End Sub
        
        Private Sub OninventurUebermitteln_2013_06_11OperationCompleted(ByVal arg As Object)
            If (Not (Me.inventurUebermitteln_2013_06_11CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent inventurUebermitteln_2013_06_11Completed(Me, New inventurUebermitteln_2013_06_11CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same six parameters with the same names as the inventurUebermitteln operation, including
        ''' inventurstring. Only the operation name decides which service method receives the text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/BestellungImVersion1ModusUebermitteln_2013_06_13", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BestellungImVersion1ModusUebermitteln_2013_06_13(ByVal key As String, ByVal inventurstring As String, ByVal SoftwarenameUndVersion As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String) As String
            ' The second value is still the parameter named inventurstring, so it goes over the
            ' wire under that element name.
            Dim results() As Object = Me.Invoke("BestellungImVersion1ModusUebermitteln_2013_06_13", New Object() {key, inventurstring, SoftwarenameUndVersion, Kundennummer, Kundenname, Kommission})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BestellungImVersion1ModusUebermitteln_2013_06_13Async(ByVal key As String, ByVal inventurstring As String, ByVal SoftwarenameUndVersion As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String)
            Me.BestellungImVersion1ModusUebermitteln_2013_06_13Async(key, inventurstring, SoftwarenameUndVersion, Kundennummer, Kundenname, Kommission, Nothing)
        End Sub
        
        Public Overloads Sub BestellungImVersion1ModusUebermitteln_2013_06_13Async(ByVal key As String, ByVal inventurstring As String, ByVal SoftwarenameUndVersion As String, ByVal Kundennummer As String, ByVal Kundenname As String, ByVal Kommission As String, ByVal userState As Object)
            If (Me.BestellungImVersion1ModusUebermitteln_2013_06_13OperationCompleted Is Nothing) Then
                Me.BestellungImVersion1ModusUebermitteln_2013_06_13OperationCompleted = AddressOf Me.OnBestellungImVersion1ModusUebermitteln_2013_06_13OperationCompleted
            End If
            Me.InvokeAsync("BestellungImVersion1ModusUebermitteln_2013_06_13", New Object() {key, inventurstring, SoftwarenameUndVersion, Kundennummer, Kundenname, Kommission}, Me.BestellungImVersion1ModusUebermitteln_2013_06_13OperationCompleted, userState)
        End Sub
        
        Private Sub OnBestellungImVersion1ModusUebermitteln_2013_06_13OperationCompleted(ByVal arg As Object)
            If (Not (Me.BestellungImVersion1ModusUebermitteln_2013_06_13CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BestellungImVersion1ModusUebermitteln_2013_06_13Completed(Me, New BestellungImVersion1ModusUebermitteln_2013_06_13CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Nine parameters: the belsaro24 credentials and key, Laenderkennung, Kundennummer,
        ''' Kommission, Kostenstelle, the Artikel string, and Auftragsbemerkung. There are no
        ''' LiefAdr fields, unlike openTransOrderVersion1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/belsaro24OfflineWarenkorb", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function belsaro24OfflineWarenkorb(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal Auftragsbemerkung As String) As String
            Dim results() As Object = Me.Invoke("belsaro24OfflineWarenkorb", New Object() {belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, Auftragsbemerkung})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub belsaro24OfflineWarenkorbAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal Auftragsbemerkung As String)
            Me.belsaro24OfflineWarenkorbAsync(belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, Auftragsbemerkung, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is paired here with the handler named
        ''' Onvbh24OfflineWarenkorbOperationCompleted. Renaming either one means changing this
        ''' AddressOf.
        ''' </summary>
        Public Overloads Sub belsaro24OfflineWarenkorbAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal Auftragsbemerkung As String, ByVal userState As Object)
            If (Me.belsaro24OfflineWarenkorbOperationCompleted Is Nothing) Then
                Me.belsaro24OfflineWarenkorbOperationCompleted = AddressOf Me.Onvbh24OfflineWarenkorbOperationCompleted
            End If
            Me.InvokeAsync("belsaro24OfflineWarenkorb", New Object() {belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, Auftragsbemerkung}, Me.belsaro24OfflineWarenkorbOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for belsaro24OfflineWarenkorbAsync despite its vbh24 spelling. It raises
        ''' belsaro24OfflineWarenkorbCompleted.
        ''' </summary>
        Private Sub Onvbh24OfflineWarenkorbOperationCompleted(ByVal arg As Object)
            If (Not (Me.belsaro24OfflineWarenkorbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent belsaro24OfflineWarenkorbCompleted(Me, New belsaro24OfflineWarenkorbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four parameters: the belsaro24 credentials, key and Kundennummer. The reply is one
        ''' string, which this proxy neither splits nor parses.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/ListBelsaro24OfflineWarenkoerbe", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListBelsaro24OfflineWarenkoerbe(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String) As String
            Dim results() As Object = Me.Invoke("ListBelsaro24OfflineWarenkoerbe", New Object() {belsaro24Username, belsaro24Userpass, key, Kundennummer})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ListBelsaro24OfflineWarenkoerbeAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String)
            Me.ListBelsaro24OfflineWarenkoerbeAsync(belsaro24Username, belsaro24Userpass, key, Kundennummer, Nothing)
        End Sub
        
        Public Overloads Sub ListBelsaro24OfflineWarenkoerbeAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String, ByVal userState As Object)
            If (Me.ListBelsaro24OfflineWarenkoerbeOperationCompleted Is Nothing) Then
                Me.ListBelsaro24OfflineWarenkoerbeOperationCompleted = AddressOf Me.OnListBelsaro24OfflineWarenkoerbeOperationCompleted
            End If
            Me.InvokeAsync("ListBelsaro24OfflineWarenkoerbe", New Object() {belsaro24Username, belsaro24Userpass, key, Kundennummer}, Me.ListBelsaro24OfflineWarenkoerbeOperationCompleted, userState)
        End Sub
        
        Private Sub OnListBelsaro24OfflineWarenkoerbeOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListBelsaro24OfflineWarenkoerbeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListBelsaro24OfflineWarenkoerbeCompleted(Me, New ListBelsaro24OfflineWarenkoerbeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four values as ListBelsaro24OfflineWarenkoerbe, with Dateiname added as the fifth.
        ''' Dateiname is sent as a plain string, and the proxy does not check it against anything.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/LoadBelsaro24OfflineWarenkorb", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadBelsaro24OfflineWarenkorb(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String, ByVal Dateiname As String) As String
            Dim results() As Object = Me.Invoke("LoadBelsaro24OfflineWarenkorb", New Object() {belsaro24Username, belsaro24Userpass, key, Kundennummer, Dateiname})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LoadBelsaro24OfflineWarenkorbAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String, ByVal Dateiname As String)
            Me.LoadBelsaro24OfflineWarenkorbAsync(belsaro24Username, belsaro24Userpass, key, Kundennummer, Dateiname, Nothing)
        End Sub
        
        Public Overloads Sub LoadBelsaro24OfflineWarenkorbAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String, ByVal Dateiname As String, ByVal userState As Object)
            If (Me.LoadBelsaro24OfflineWarenkorbOperationCompleted Is Nothing) Then
                Me.LoadBelsaro24OfflineWarenkorbOperationCompleted = AddressOf Me.OnLoadBelsaro24OfflineWarenkorbOperationCompleted
            End If
            Me.InvokeAsync("LoadBelsaro24OfflineWarenkorb", New Object() {belsaro24Username, belsaro24Userpass, key, Kundennummer, Dateiname}, Me.LoadBelsaro24OfflineWarenkorbOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoadBelsaro24OfflineWarenkorbOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadBelsaro24OfflineWarenkorbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LoadBelsaro24OfflineWarenkorbCompleted(Me, New LoadBelsaro24OfflineWarenkorbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same nine-parameter layout and order as belsaro24OfflineWarenkorb, under a different
        ''' operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/belsaro24ScanBestellvorschlagHinzufuegen", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function belsaro24ScanBestellvorschlagHinzufuegen(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal Auftragsbemerkung As String) As String
            Dim results() As Object = Me.Invoke("belsaro24ScanBestellvorschlagHinzufuegen", New Object() {belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, Auftragsbemerkung})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub belsaro24ScanBestellvorschlagHinzufuegenAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal Auftragsbemerkung As String)
            Me.belsaro24ScanBestellvorschlagHinzufuegenAsync(belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, Auftragsbemerkung, Nothing)
        End Sub
        
        Public Overloads Sub belsaro24ScanBestellvorschlagHinzufuegenAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Laenderkennung As String, ByVal Kundennummer As String, ByVal Kommission As String, ByVal Kostenstelle As String, ByVal Artikel As String, ByVal Auftragsbemerkung As String, ByVal userState As Object)
            If (Me.belsaro24ScanBestellvorschlagHinzufuegenOperationCompleted Is Nothing) Then
                ' Paired with Onvbh24ScanBestellvorschlagHinzufuegenOperationCompleted, the second
                ' handler with the vbh24 spelling.
                Me.belsaro24ScanBestellvorschlagHinzufuegenOperationCompleted = AddressOf Me.Onvbh24ScanBestellvorschlagHinzufuegenOperationCompleted
            End If
            Me.InvokeAsync("belsaro24ScanBestellvorschlagHinzufuegen", New Object() {belsaro24Username, belsaro24Userpass, key, Laenderkennung, Kundennummer, Kommission, Kostenstelle, Artikel, Auftragsbemerkung}, Me.belsaro24ScanBestellvorschlagHinzufuegenOperationCompleted, userState)
        End Sub
        
        Private Sub Onvbh24ScanBestellvorschlagHinzufuegenOperationCompleted(ByVal arg As Object)
            If (Not (Me.belsaro24ScanBestellvorschlagHinzufuegenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent belsaro24ScanBestellvorschlagHinzufuegenCompleted(Me, New belsaro24ScanBestellvorschlagHinzufuegenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Matches ListBelsaro24OfflineWarenkoerbe parameter for parameter; only the operation name
        ''' differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/ListBelsaro24OfflineScanWarenkoerbe", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListBelsaro24OfflineScanWarenkoerbe(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String) As String
            Dim results() As Object = Me.Invoke("ListBelsaro24OfflineScanWarenkoerbe", New Object() {belsaro24Username, belsaro24Userpass, key, Kundennummer})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ListBelsaro24OfflineScanWarenkoerbeAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String)
            Me.ListBelsaro24OfflineScanWarenkoerbeAsync(belsaro24Username, belsaro24Userpass, key, Kundennummer, Nothing)
        End Sub
        
        Public Overloads Sub ListBelsaro24OfflineScanWarenkoerbeAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String, ByVal userState As Object)
            If (Me.ListBelsaro24OfflineScanWarenkoerbeOperationCompleted Is Nothing) Then
                Me.ListBelsaro24OfflineScanWarenkoerbeOperationCompleted = AddressOf Me.OnListBelsaro24OfflineScanWarenkoerbeOperationCompleted
            End If
            Me.InvokeAsync("ListBelsaro24OfflineScanWarenkoerbe", New Object() {belsaro24Username, belsaro24Userpass, key, Kundennummer}, Me.ListBelsaro24OfflineScanWarenkoerbeOperationCompleted, userState)
        End Sub
        
        Private Sub OnListBelsaro24OfflineScanWarenkoerbeOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListBelsaro24OfflineScanWarenkoerbeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListBelsaro24OfflineScanWarenkoerbeCompleted(Me, New ListBelsaro24OfflineScanWarenkoerbeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Matches LoadBelsaro24OfflineWarenkorb, with five parameters ending in Dateiname, under
        ''' its own operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://order-transfer.example/public/order/LoadBelsaro24OfflineScanWarenkorb", RequestNamespace:="http://order-transfer.example/public/order/", ResponseNamespace:="http://order-transfer.example/public/order/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadBelsaro24OfflineScanWarenkorb(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String, ByVal Dateiname As String) As String
            Dim results() As Object = Me.Invoke("LoadBelsaro24OfflineScanWarenkorb", New Object() {belsaro24Username, belsaro24Userpass, key, Kundennummer, Dateiname})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LoadBelsaro24OfflineScanWarenkorbAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String, ByVal Dateiname As String)
            Me.LoadBelsaro24OfflineScanWarenkorbAsync(belsaro24Username, belsaro24Userpass, key, Kundennummer, Dateiname, Nothing)
        End Sub
        
        Public Overloads Sub LoadBelsaro24OfflineScanWarenkorbAsync(ByVal belsaro24Username As String, ByVal belsaro24Userpass As String, ByVal key As String, ByVal Kundennummer As String, ByVal Dateiname As String, ByVal userState As Object)
            If (Me.LoadBelsaro24OfflineScanWarenkorbOperationCompleted Is Nothing) Then
                Me.LoadBelsaro24OfflineScanWarenkorbOperationCompleted = AddressOf Me.OnLoadBelsaro24OfflineScanWarenkorbOperationCompleted
            End If
            Me.InvokeAsync("LoadBelsaro24OfflineScanWarenkorb", New Object() {belsaro24Username, belsaro24Userpass, key, Kundennummer, Dateiname}, Me.LoadBelsaro24OfflineScanWarenkorbOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoadBelsaro24OfflineScanWarenkorbOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadBelsaro24OfflineScanWarenkorbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LoadBelsaro24OfflineScanWarenkorbCompleted(Me, New LoadBelsaro24OfflineScanWarenkorbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which looks up the pending asynchronous call by userState.
        ''' Calls started through the short Async overloads passed Nothing and cannot be picked out
        ''' this way.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL returns False before the Uri constructor is reached.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI makes the Uri constructor throw. Nothing here
            ' catches that exception, so it reaches whoever constructed the client or set Url.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' For a URL without an explicit port, Uri.Port reports the scheme default: 80 for http
            ' and 443 for https on localhost, and both fall below 1024.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://order-transfer.example/public/order/")>  _
    Public Class order
    End Class
    
End Namespace
