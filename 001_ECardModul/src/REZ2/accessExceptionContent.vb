Namespace REZ2
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.SerializableAttribute()>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://exceptions.soap.base.client.chipkarte.at")>
Partial Public Class accessExceptionContent
    Inherits baseExceptionContent

End Class
End Namespace
