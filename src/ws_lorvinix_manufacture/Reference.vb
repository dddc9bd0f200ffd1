' Client for a SOAP web service with two operations: GetPublicManufactureLaden takes a
' Manufacturename, and GetAllPublicManufacture takes key and KndNr; both return one string.
' Blocking calls run through Invoke. Asynchronous calls run through InvokeAsync with a lazily
' created completion delegate, which wraps the outcome in a typed event-args object and raises the
' matching Completed event. The constructor, Url and UseDefaultCredentials share a flag that
' decides whether a later address change may switch off default credentials that were turned on
' automatically.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_lorvinix_manufacture

    ''' <summary>
    ''' The endpoint address comes from application settings at construction and can be replaced
    ''' through Url.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="manufactureSoap", [Namespace]:="http://portal.example/public/manufacture/manufacture")> _
    Public Class manufacture
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Created on the first GetPublicManufactureLadenAsync call and reused afterwards.
        ''' </summary>
        Private GetPublicManufactureLadenOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Created on the first GetAllPublicManufactureAsync call and reused afterwards.
        ''' </summary>
        Private GetAllPublicManufactureOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only while default credentials were enabled automatically for a local address; any
        ''' caller assignment to UseDefaultCredentials sets it to True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            ' Goes through the shadowed Url setter, so the credential rule holds from the first
            ' assignment.
            Me.Url = Global.BelriLin.My.MySettings.Default.BELSARO_LORVINIX_easyScan_ws_lorvinix_manufacture_manufacture
            ' Local means a host named localhost on port 1024 or above; only then are the
            ' process's default credentials sent.
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                Me.UseDefaultCredentials = True
                ' Order matters: the line above already set the flag to True through the shadowed
                ' setter, and this line clears it so the automatic choice stays reversible.
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                ' With a non-local start address, the credential setting is treated as fixed.
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(ByVal value As String)
                ' All three tests must hold: the old address is local, the choice was automatic,
                ' and the new address is not local. Moving from localhost:5000 to another host
                ' turns default credentials off; moving from localhost:5000 to localhost:6000
                ' keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = True) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = False)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = False)) Then
                    ' Uses the base property so the flag is not marked explicit.
                    MyBase.UseDefaultCredentials = False
                End If
                ' Assigned after the test, which needs the old value in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment here counts as explicit and protects the setting from later Url changes.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(ByVal value As Boolean)
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = True
            End Set
        End Property

        Public Event GetPublicManufactureLadenCompleted As GetPublicManufactureLadenCompletedEventHandler

        Public Event GetAllPublicManufactureCompleted As GetAllPublicManufactureCompletedEventHandler

        ''' <summary>
        ''' Literal, wrapped document style: the parameter is sent as an element named
        ''' Manufacturename inside the operation element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://portal.example/public/manufacture/manufacture/GetPublicManufactureLaden", RequestNamespace:="http://portal.example/public/manufacture/manufacture", ResponseNamespace:="http://portal.example/public/manufacture/manufacture", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetPublicManufactureLaden(ByVal Manufacturename As String) As String
            ' Blocks until the response arrives; faults and transport errors are thrown from here.
            Dim results() As Object = Me.Invoke("GetPublicManufactureLaden", New Object() {Manufacturename})
            ' The return value is element 0 of the result array.
            Return CType(results(0), String)
        End Function

        Public Overloads Sub GetPublicManufactureLadenAsync(ByVal Manufacturename As String)
            Me.GetPublicManufactureLadenAsync(Manufacturename, Nothing)
        End Sub

        ''' <summary>
        ''' Returns at once; userState is handed back with the result and identifies this call for
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub GetPublicManufactureLadenAsync(ByVal Manufacturename As String, ByVal userState As Object)
            If (Me.GetPublicManufactureLadenOperationCompleted Is Nothing) Then
                Me.GetPublicManufactureLadenOperationCompleted = AddressOf Me.OnGetPublicManufactureLadenOperationCompleted
            End If
            Me.InvokeAsync("GetPublicManufactureLaden", New Object() {Manufacturename}, Me.GetPublicManufactureLadenOperationCompleted, userState)
        End Sub

        Private Sub OnGetPublicManufactureLadenOperationCompleted(ByVal arg As Object)
            ' Checks the hidden event field, so the outcome is lost if no handler is attached when
            ' the call ends.
            If (Not (Me.GetPublicManufactureLadenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Turns the untyped InvokeCompletedEventArgs into args whose Result is a String.
                RaiseEvent GetPublicManufactureLadenCompleted(Me, New GetPublicManufactureLadenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same message style, here with two elements, key and KndNr.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://portal.example/public/manufacture/manufacture/GetAllPublicManufacture", RequestNamespace:="http://portal.example/public/manufacture/manufacture", ResponseNamespace:="http://portal.example/public/manufacture/manufacture", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetAllPublicManufacture(ByVal key As String, ByVal KndNr As String) As String
            ' Blocking call that passes key and KndNr in that order, matching the parameter order
            ' in the message.
            Dim results() As Object = Me.Invoke("GetAllPublicManufacture", New Object() {key, KndNr})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub GetAllPublicManufactureAsync(ByVal key As String, ByVal KndNr As String)
            Me.GetAllPublicManufactureAsync(key, KndNr, Nothing)
        End Sub

        ''' <summary>
        ''' Mirrors GetPublicManufactureLadenAsync, with its own delegate and event.
        ''' </summary>
        Public Overloads Sub GetAllPublicManufactureAsync(ByVal key As String, ByVal KndNr As String, ByVal userState As Object)
            If (Me.GetAllPublicManufactureOperationCompleted Is Nothing) Then
                Me.GetAllPublicManufactureOperationCompleted = AddressOf Me.OnGetAllPublicManufactureOperationCompleted
            End If
            Me.InvokeAsync("GetAllPublicManufacture", New Object() {key, KndNr}, Me.GetAllPublicManufactureOperationCompleted, userState)
        End Sub

        Private Sub OnGetAllPublicManufactureOperationCompleted(ByVal arg As Object)
            ' The same no-handler rule applies here.
            If (Not (Me.GetAllPublicManufactureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllPublicManufactureCompleted(Me, New GetAllPublicManufactureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels the pending asynchronous call whose userState matches.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Returns True only for localhost, compared case-insensitively, together with a port of
        ''' 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or the empty string returns False without parsing.
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' Throws for relative or malformed addresses, so a bad Url setting fails here.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' An address without an explicit port gets the scheme's default port, for example 80
            ' for http, which fails the port test.
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetPublicManufactureLadenCompletedEventArgs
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
                ' Throws InvalidOperationException if the call was cancelled, or
                ' TargetInvocationException wrapping Error if it failed.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetAllPublicManufactureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Follows the same throwing rule as GetPublicManufactureLadenCompletedEventArgs.Result.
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
    Public Delegate Sub GetPublicManufactureLadenCompletedEventHandler(ByVal sender As Object, ByVal e As GetPublicManufactureLadenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetAllPublicManufactureCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllPublicManufactureCompletedEventArgs)
    
End Namespace
