Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FDAS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getBehandlungsfaelleByFachgebietZusatzCompletedEventHandler(ByVal sender As Object, ByVal e As getBehandlungsfaelleByFachgebietZusatzCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getBehandlungsfaelleCompletedEventHandler(ByVal sender As Object, ByVal e As getBehandlungsfaelleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getFachgebieteCompletedEventHandler(ByVal sender As Object, ByVal e As getFachgebieteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getSVTsCompletedEventHandler(ByVal sender As Object, ByVal e As getSVTsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getStaatenCompletedEventHandler(ByVal sender As Object, ByVal e As getStaatenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getStaatenISO3166alpha2CompletedEventHandler(ByVal sender As Object, ByVal e As getStaatenISO3166alpha2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getUVTsCompletedEventHandler(ByVal sender As Object, ByVal e As getUVTsCompletedEventArgs)
    
End Namespace
