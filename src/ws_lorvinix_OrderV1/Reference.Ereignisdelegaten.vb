' Declares the handler delegate types for completed events of asynchronous order-service calls.
' Every delegate takes the sender and an argument object. All but two take an operation-specific
' CompletedEventArgs type. setZugangPruefen and setZugangPruefeneasyOrder take plain
' AsyncCompletedEventArgs, so their completions carry only Error, Cancelled and UserState and no
' result value.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_lorvinix_OrderV1
    
    ''' <summary>
    ''' The sender arrives typed as Object, so a handler must cast it to reach the calling proxy.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub orderv2CompletedEventHandler(ByVal sender As Object, ByVal e As orderv2CompletedEventArgs)
    
    ''' <summary>
    ''' Each of the three CSV-string order variants has its own handler type with a distinct
    ''' argument class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub orderCSVStringCompletedEventHandler(ByVal sender As Object, ByVal e As orderCSVStringCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub orderCSVStringplusCompletedEventHandler(ByVal sender As Object, ByVal e As orderCSVStringplusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub orderCSVStringplusOrderNumberCompletedEventHandler(ByVal sender As Object, ByVal e As orderCSVStringplusOrderNumberCompletedEventArgs)
    
    ''' <summary>
    ''' The openTransOrder variants each get a separate delegate, so handlers for different versions
    ''' are declared independently.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub openTransOrderVersion1CompletedEventHandler(ByVal sender As Object, ByVal e As openTransOrderVersion1CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub openTransOrderVersion2CompletedEventHandler(ByVal sender As Object, ByVal e As openTransOrderVersion2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub openTransOrderVersionEasyOrderCompletedEventHandler(ByVal sender As Object, ByVal e As openTransOrderVersionEasyOrderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub openTransOrderVersionThemenshopCompletedEventHandler(ByVal sender As Object, ByVal e As openTransOrderVersionThemenshopCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for the inventory submission call, with an argument class of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub inventurUebermitteln_2013_06_11CompletedEventHandler(ByVal sender As Object, ByVal e As inventurUebermitteln_2013_06_11CompletedEventArgs)
    
    ''' <summary>
    ''' Plain AsyncCompletedEventArgs means there is no Result to read. A handler learns success
    ''' only from Error being Nothing and Cancelled being False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub setZugangPruefenCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Same shape as the previous delegate, for the easyOrder variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub setZugangPruefeneasyOrderCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' From here the offline Warenkorb handlers come in plain and Scan variants, each with its own
    ''' argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub belsaro24OfflineWarenkorbCompletedEventHandler(ByVal sender As Object, ByVal e As belsaro24OfflineWarenkorbCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub belsaro24ScanBestellvorschlagHinzufuegenCompletedEventHandler(ByVal sender As Object, ByVal e As belsaro24ScanBestellvorschlagHinzufuegenCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub getcustomernumberCompletedEventHandler(ByVal sender As Object, ByVal e As getcustomernumberCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub getarticledescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As getarticledescriptionCompletedEventArgs)
    
    ''' <summary>
    ''' List and Load handlers exist separately for the plain and Scan Warenkorb calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ListBelsaro24OfflineWarenkoerbeCompletedEventHandler(ByVal sender As Object, ByVal e As ListBelsaro24OfflineWarenkoerbeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ListBelsaro24OfflineScanWarenkoerbeCompletedEventHandler(ByVal sender As Object, ByVal e As ListBelsaro24OfflineScanWarenkoerbeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub LoadBelsaro24OfflineWarenkorbCompletedEventHandler(ByVal sender As Object, ByVal e As LoadBelsaro24OfflineWarenkorbCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub LoadBelsaro24OfflineScanWarenkorbCompletedEventHandler(ByVal sender As Object, ByVal e As LoadBelsaro24OfflineScanWarenkorbCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub openTransOrderVersion_2013_06_14CompletedEventHandler(ByVal sender As Object, ByVal e As openTransOrderVersion_2013_06_14CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for submitting an order in Version1 mode.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BestellungImVersion1ModusUebermitteln_2013_06_13CompletedEventHandler(ByVal sender As Object, ByVal e As BestellungImVersion1ModusUebermitteln_2013_06_13CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub openTransOrderVersionForEasyScanIntern_2014_06_15CompletedEventHandler(ByVal sender As Object, ByVal e As openTransOrderVersionForEasyScanIntern_2014_06_15CompletedEventArgs)
    
    ''' <summary>
    ''' The EasyScanIntern operations each have their own delegate and argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub openTransOrderVersionForEasyScanIntern_2014_12_19CompletedEventHandler(ByVal sender As Object, ByVal e As openTransOrderVersionForEasyScanIntern_2014_12_19CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for the Fertigung variant of openTransOrderVersion1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub openTransOrderVersion1FertigungCompletedEventHandler(ByVal sender As Object, ByVal e As openTransOrderVersion1FertigungCompletedEventArgs)
    
End Namespace
