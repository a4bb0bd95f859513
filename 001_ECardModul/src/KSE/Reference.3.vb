Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace KSE
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub aendernKonsultationCompletedEventHandler(ByVal sender As Object, ByVal e As aendernKonsultationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub deleteKonsultationsdatenAnfrageCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub doKonsultationCompletedEventHandler(ByVal sender As Object, ByVal e As doKonsultationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub downloadKonsultationsdatenCompletedEventHandler(ByVal sender As Object, ByVal e As downloadKonsultationsdatenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getErstkonsultationenCompletedEventHandler(ByVal sender As Object, ByVal e As getErstkonsultationenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getKonsultationsdatenAnfragenCompletedEventHandler(ByVal sender As Object, ByVal e As getKonsultationsdatenAnfragenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getKonsultationsdatenByIdsCompletedEventHandler(ByVal sender As Object, ByVal e As getKonsultationsdatenByIdsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getKonsultationsdatenCompletedEventHandler(ByVal sender As Object, ByVal e As getKonsultationsdatenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub getLimitCompletedEventHandler(ByVal sender As Object, ByVal e As getLimitCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub nachsignierenKonsultationenCompletedEventHandler(ByVal sender As Object, ByVal e As nachsignierenKonsultationenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub sendKonsultationsdatenAnfrageCompletedEventHandler(ByVal sender As Object, ByVal e As sendKonsultationsdatenAnfrageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub sendZusatzinformationsAntwortCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub stornierenKonsultationCompletedEventHandler(ByVal sender As Object, ByVal e As stornierenKonsultationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub wiederinkraftsetzenKonsultationCompletedEventHandler(ByVal sender As Object, ByVal e As wiederinkraftsetzenKonsultationCompletedEventArgs)
    
End Namespace
