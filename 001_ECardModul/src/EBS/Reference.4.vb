Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EBS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub abfrageVokDatenCompletedEventHandler(ByVal sender As Object, ByVal e As abfrageVokDatenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub abfrageVokVersionenCompletedEventHandler(ByVal sender As Object, ByVal e As abfrageVokVersionenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub abfragenAntragMitCodeCompletedEventHandler(ByVal sender As Object, ByVal e As abfragenAntragMitCodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub abfragenEbsRelevanteTraegerCompletedEventHandler(ByVal sender As Object, ByVal e As abfragenEbsRelevanteTraegerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub abfragenEigeneAntraegeCompletedEventHandler(ByVal sender As Object, ByVal e As abfragenEigeneAntraegeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub antragstypenErmittelnCompletedEventHandler(ByVal sender As Object, ByVal e As antragstypenErmittelnCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub beantwortenEvidenzmeldungCompletedEventHandler(ByVal sender As Object, ByVal e As beantwortenEvidenzmeldungCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub bekanntgebenTerminvereinbarungCompletedEventHandler(ByVal sender As Object, ByVal e As bekanntgebenTerminvereinbarungCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub erfassenVerordnerAntragCompletedEventHandler(ByVal sender As Object, ByVal e As erfassenVerordnerAntragCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub herunterladenAttachmentsCompletedEventHandler(ByVal sender As Object, ByVal e As herunterladenAttachmentsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub mammographieIndikationenErmittelnCompletedEventHandler(ByVal sender As Object, ByVal e As mammographieIndikationenErmittelnCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub nacherfassenAntragCompletedEventHandler(ByVal sender As Object, ByVal e As nacherfassenAntragCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub pruefenAdministrativeAntragsdatenCompletedEventHandler(ByVal sender As Object, ByVal e As pruefenAdministrativeAntragsdatenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub pruefenOriginalverordnerVpnrCompletedEventHandler(ByVal sender As Object, ByVal e As pruefenOriginalverordnerVpnrCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub stornierenAntragCompletedEventHandler(ByVal sender As Object, ByVal e As stornierenAntragCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub uebernehmenAntragsleistungenCompletedEventHandler(ByVal sender As Object, ByVal e As uebernehmenAntragsleistungenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub widerrufenTerminvereinbarungCompletedEventHandler(ByVal sender As Object, ByVal e As widerrufenTerminvereinbarungCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub widerrufenUebernahmeCompletedEventHandler(ByVal sender As Object, ByVal e As widerrufenUebernahmeCompletedEventArgs)
    
End Namespace
