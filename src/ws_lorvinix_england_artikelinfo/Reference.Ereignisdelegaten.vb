' Declares the two handler delegate types for asynchronous article-information calls, one plain
' and one LiefArtNr, each receiving the sender and its own completion argument type.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_lorvinix_england_artikelinfo
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenEnglandCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenEnglandCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenEnglandLiefArtNrCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenEnglandLiefArtNrCompletedEventArgs)
    
End Namespace
