' Two XML-serializable data classes for a SOAP service namespace. medizinischeDatenerweiterung
' pairs a bezeichner string with an inhalt string, and tagesdosierungTage pairs a dosis with an
' array of einnahmeTage strings. The XmlElement Order values fix the order in which the elements
' are written and expected in the XML. Each setter first stores the value and then raises
' PropertyChanged with the property's name, so bound views refresh after every assignment.
Imports System.ComponentModel
Imports System.Web.Services

Imports System.Xml.Serialization
Namespace REZ2
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.SerializableAttribute()>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>
Partial Public Class medizinischeDatenerweiterung
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private bezeichnerField As String

    Private inhaltField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property bezeichner() As String
        Get
            Return Me.bezeichnerField
        End Get
        Set
            Me.bezeichnerField = value
            ' This fires even when the new value equals the old one, because no comparison is
            ' made.
            Me.RaisePropertyChanged("bezeichner")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
    Public Property inhalt() As String
        Get
            Return Me.inhaltField
        End Get
        Set
            Me.inhaltField = value
            Me.RaisePropertyChanged("inhalt")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' PropertyChangedEvent is the hidden backing delegate of the event. Copying it to a local
        ' first means a handler removed between the null check and the call cannot cause a null
        ' invocation.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.SerializableAttribute()>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>
Partial Public Class tagesdosierungTage
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private dosisField As dosis

    ''' <summary>
    ''' Nothing when no einnahmeTage elements were present or none were assigned.
    ''' </summary>
    Private einnahmeTageField() As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property dosis() As dosis
        Get
            Return Me.dosisField
        End Get
        Set
            Me.dosisField = value
            Me.RaisePropertyChanged("dosis")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("einnahmeTage", IsNullable:=True, Order:=1)>
    Public Property einnahmeTage() As String()
        Get
            ' The array itself is returned, so changing its elements in place raises no
            ' PropertyChanged.
            Return Me.einnahmeTageField
        End Get
        Set
            ' With IsNullable set, a Nothing entry in the array is written as an element marked
            ' xsi:nil instead of being dropped.
            Me.einnahmeTageField = value
            Me.RaisePropertyChanged("einnahmeTage")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

End Namespace
