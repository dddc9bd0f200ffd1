' Declares six handler delegate types for asynchronous article-information calls. They cover a
' plain, an EAN and a LiefArtNr lookup, each also with a Deutsch variant. Every delegate takes the
' sender and a completion argument type of its own.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_lorvinix_italien_artikelinfo
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenItalienCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenItalienCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenItalienDeutschCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenItalienDeutschCompletedEventArgs)
    
    ''' <summary>
    ''' The EAN pair has the same sender-plus-typed-arguments shape as the plain pair above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenItalienEANCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenItalienEANCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenItalienEANDeutschCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenItalienEANDeutschCompletedEventArgs)
    
    ''' <summary>
    ''' An event typed with one of these LiefArtNr delegates accepts only handlers whose second
    ''' parameter fits that operation's argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenItalienLiefArtNrCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenItalienLiefArtNrCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArtikelInformationenItalienLiefArtNrDeutschCompletedEventHandler(ByVal sender As Object, ByVal e As getArtikelInformationenItalienLiefArtNrDeutschCompletedEventArgs)
    
End Namespace
