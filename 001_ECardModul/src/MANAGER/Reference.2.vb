Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MANAGER
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getServicesCompletedEventHandler(ByVal sender As Object, ByVal e As getServicesCompletedEventArgs)
    
End Namespace
