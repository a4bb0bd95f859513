' Common base for the SOAP fault detail types, carrying a code string, an Integer errorCode and a
' message. The XmlInclude attributes register the four derived content classes, so the serializer
' can resolve them by xsi:type when a fault payload is read. Because errorCode is a value type and
' cannot be Nothing, the separate errorCodeSpecified flag records whether the element is present.
' Each setter raises PropertyChanged after storing its value.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace REZ2
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")>
<System.Diagnostics.DebuggerStepThroughAttribute()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<System.SerializableAttribute()>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(accessExceptionContent))>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(dialogExceptionContent))>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(rezExceptionContent))>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(serviceExceptionContent))>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://exceptions.soap.base.client.chipkarte.at")>
Partial Public Class baseExceptionContent
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private codeField As String

    ''' <summary>
    ''' Defaults to 0, so 0 alone cannot tell a missing element from a real zero code.
    ''' </summary>
    Private errorCodeField As Integer

    ''' <summary>
    ''' XmlSerializer sets this to True when errorCode was read from the XML, and writes errorCode
    ''' only while it is True.
    ''' </summary>
    Private errorCodeFieldSpecified As Boolean

    Private messageField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property code() As String
        Get
            Return Me.codeField
        End Get
        Set
            Me.codeField = value
            Me.RaisePropertyChanged("code")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
    Public Property errorCode() As Integer
        Get
            ' Returns 0 when errorCodeSpecified is False, so check the flag before relying on the
            ' value.
            Return Me.errorCodeField
        End Get
        Set
            Me.errorCodeField = value
            Me.RaisePropertyChanged("errorCode")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property errorCodeSpecified() As Boolean
        Get
            Return Me.errorCodeFieldSpecified
        End Get
        Set
            ' Assigning errorCode leaves this flag unchanged. Code that builds content must also
            ' set it to True, or errorCode is omitted when the object is serialized.
            Me.errorCodeFieldSpecified = value
            Me.RaisePropertyChanged("errorCodeSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
    Public Property message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
            Me.RaisePropertyChanged("message")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Same local-copy pattern as the other generated classes, so an unsubscribe between the
        ' check and the call is harmless.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class


End Namespace
