Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace GINA
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub connectivityCheckAvailableCompletedEventHandler(ByVal sender As Object, ByVal e As connectivityCheckAvailableCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getCardReadersCompletedEventHandler(ByVal sender As Object, ByVal e As getCardReadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getFreeDialogsCompletedEventHandler(ByVal sender As Object, ByVal e As getFreeDialogsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getGinaAndServiceavailabilityInformationCompletedEventHandler(ByVal sender As Object, ByVal e As getGinaAndServiceavailabilityInformationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getGinaSoftwareVersionCompletedEventHandler(ByVal sender As Object, ByVal e As getGinaSoftwareVersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub releaseCardReaderCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub setCardReaderCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
End Namespace
