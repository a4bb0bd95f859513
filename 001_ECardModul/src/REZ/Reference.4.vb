Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace REZ
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub abgeberERezeptRezIdAbfragenCompletedEventHandler(ByVal sender As Object, ByVal e As abgeberERezeptRezIdAbfragenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub administrativeDatenPruefenCompletedEventHandler(ByVal sender As Object, ByVal e As administrativeDatenPruefenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub anspruchStichtagErmittelnCompletedEventHandler(ByVal sender As Object, ByVal e As anspruchStichtagErmittelnCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub blankoERezepteErstellenCompletedEventHandler(ByVal sender As Object, ByVal e As blankoERezepteErstellenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub eRezeptAbgabeAendernCompletedEventHandler(ByVal sender As Object, ByVal e As eRezeptAbgabeAendernCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub eRezeptAbgabeStornierenCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub eRezeptAbsAbgleichKennzeichnenCompletedEventHandler(ByVal sender As Object, ByVal e As eRezeptAbsAbgleichKennzeichnenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub eRezeptEMedikationKoppelnEntkoppelnCompletedEventHandler(ByVal sender As Object, ByVal e As eRezeptEMedikationKoppelnEntkoppelnCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub eRezeptEinloesenCompletedEventHandler(ByVal sender As Object, ByVal e As eRezeptEinloesenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub eRezeptIdsErstellenCompletedEventHandler(ByVal sender As Object, ByVal e As eRezeptIdsErstellenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub eRezeptMitAbsSuchenCompletedEventHandler(ByVal sender As Object, ByVal e As eRezeptMitAbsSuchenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub eRezeptMitECardAbfragenCompletedEventHandler(ByVal sender As Object, ByVal e As eRezeptMitECardAbfragenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub eRezeptSpeichernCompletedEventHandler(ByVal sender As Object, ByVal e As eRezeptSpeichernCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub eRezepteDatensatzDownloadenCompletedEventHandler(ByVal sender As Object, ByVal e As eRezepteDatensatzDownloadenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub medikamentenSucheCompletedEventHandler(ByVal sender As Object, ByVal e As medikamentenSucheCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub papierrezeptEinloesenCompletedEventHandler(ByVal sender As Object, ByVal e As papierrezeptEinloesenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub papierrezeptRegoIdAbfragenCompletedEventHandler(ByVal sender As Object, ByVal e As papierrezeptRegoIdAbfragenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub regoDatensatzDownloadenCompletedEventHandler(ByVal sender As Object, ByVal e As regoDatensatzDownloadenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub selbstAbgegebeneERezepteSuchenCompletedEventHandler(ByVal sender As Object, ByVal e As selbstAbgegebeneERezepteSuchenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub selbstabgegebenePapierrezepteSuchenCompletedEventHandler(ByVal sender As Object, ByVal e As selbstabgegebenePapierrezepteSuchenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub selbsterstellteERezepteSuchenCompletedEventHandler(ByVal sender As Object, ByVal e As selbsterstellteERezepteSuchenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub selbsterstelltesERezeptStornierenCompletedEventHandler(ByVal sender As Object, ByVal e As selbsterstelltesERezeptStornierenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    Public Delegate Sub verordnerERezeptRezIdAbfragenCompletedEventHandler(ByVal sender As Object, ByVal e As verordnerERezeptRezIdAbfragenCompletedEventArgs)
    
End Namespace
