Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ABS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub abfragenLangzeitbewilligungCompletedEventHandler(ByVal sender As Object, ByVal e As abfragenLangzeitbewilligungCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub checkStatusCompletedEventHandler(ByVal sender As Object, ByVal e As checkStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub ermittelnPatientenDatenCompletedEventHandler(ByVal sender As Object, ByVal e As ermittelnPatientenDatenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getRueckantwortCompletedEventHandler(ByVal sender As Object, ByVal e As getRueckantwortCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getSVTsCompletedEventHandler(ByVal sender As Object, ByVal e As getSVTsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getStatusBewilligungsAnfragenCompletedEventHandler(ByVal sender As Object, ByVal e As getStatusBewilligungsAnfragenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getStatusPatientBewilligungsAnfragenCompletedEventHandler(ByVal sender As Object, ByVal e As getStatusPatientBewilligungsAnfragenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub sendenAnfrageCompletedEventHandler(ByVal sender As Object, ByVal e As sendenAnfrageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub sendenFolgeverordnungCompletedEventHandler(ByVal sender As Object, ByVal e As sendenFolgeverordnungCompletedEventArgs)
    
End Namespace
