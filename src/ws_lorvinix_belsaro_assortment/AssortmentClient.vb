Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Xml.Serialization

Namespace ws_lorvinix_belsaro_assortment
    
    ''' <summary>
    ''' Acts as a WCF client proxy for the Assortment contract. A caller passes a request XML string
    ''' to assortmentRequest, which packs it into an assortmentRequestRequest message. The message
    ''' goes through the interface implementation, which forwards it to the channel that ClientBase
    ''' builds from the chosen endpoint setup. The reply's assortmentRequestReturn comes back to the
    ''' caller as a plain string. The constructors only decide where the binding and address come
    ''' from.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class AssortmentClient
        Inherits System.ServiceModel.ClientBase(Of BelriLin.ws_lorvinix_belsaro_assortment.Assortment)
        Implements BelriLin.ws_lorvinix_belsaro_assortment.Assortment
        
        ''' <summary>
        ''' Needs exactly one client endpoint for this contract in the configuration, otherwise
        ''' ClientBase throws.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Uses the endpoint element with this name from configuration for the contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviors of the named endpoint, but the given string replaces the
        ''' configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Defines the endpoint entirely in code, so no configuration entry is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Explicit interface implementation, hidden from IntelliSense. The string overload reaches
        ''' it through a cast to the contract, so both paths share this single channel call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ws_lorvinix_belsaro_assortment_Assortment_assortmentRequest(ByVal request As BelriLin.ws_lorvinix_belsaro_assortment.assortmentRequestRequest) As BelriLin.ws_lorvinix_belsaro_assortment.assortmentRequestResponse Implements BelriLin.ws_lorvinix_belsaro_assortment.Assortment.assortmentRequest
            Return MyBase.Channel.assortmentRequest(request)
        End Function
        
        ''' <summary>
        ''' Wraps the XML string in the message contract and returns the reply XML string unchanged.
        ''' Faults and transport errors from the channel are thrown as exceptions.
        ''' </summary>
        Public Function assortmentRequest(ByVal requestString As String) As String
            Dim inValue As BelriLin.ws_lorvinix_belsaro_assortment.assortmentRequestRequest = New BelriLin.ws_lorvinix_belsaro_assortment.assortmentRequestRequest()
            inValue.requestString = requestString
            ' The cast to the contract is required because the implementing method has a different
            ' name and is only reachable through the interface.
            Dim retVal As BelriLin.ws_lorvinix_belsaro_assortment.assortmentRequestResponse = CType(Me,BelriLin.ws_lorvinix_belsaro_assortment.Assortment).assortmentRequest(inValue)
            Return retVal.assortmentRequestReturn
        End Function
    End Class
End Namespace
