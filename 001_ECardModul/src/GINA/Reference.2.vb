' Holds the data types and async completion arguments used by a SOAP client for GINA status,
' dialog and card-reader queries. statusInformationen and dialogsInfo are plain holders that
' XmlSerializer fills from, or writes to, elements in the namespace named on each type; they
' contain no logic of their own. Each value-type field has a paired Specified flag that decides
' whether the element is present on the wire. The CompletedEventArgs classes carry the outcome of
' one asynchronous call: a results array plus any error or cancellation, exposed through a typed
' Result that rethrows those conditions before casting the first element.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace GINA
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.gina.client.chipkarte.at")>  _
    Public Class statusInformationen
        
        ''' <summary>
        ''' Stays Nothing until it is set or the response holds a ginaInfo element; callers should
        ''' check for Nothing before reading nested values.
        ''' </summary>
        Private ginaInfoField As ginaInfo
        
        ''' <summary>
        ''' XmlElementAttribute on an array makes each item a repeated sibling element with no
        ''' wrapper element, and IsNullable lets a Nothing entry be written as an xsi:nil element.
        ''' </summary>
        Private serviceStatusInformationField() As serviceStatusInformation
        
        ''' <summary>
        ''' Kept as a raw string with no date parsing, so any format or empty value from the server
        ''' passes through unchanged; the same applies to wartungsfensterVon.
        ''' </summary>
        Private wartungsfensterBisField As String
        
        Private wartungsfensterHinweisField As String
        
        ''' <summary>
        ''' A missing element and an explicit false both leave this False, so read
        ''' wartungsfensterKennzeichenSpecified to tell them apart.
        ''' </summary>
        Private wartungsfensterKennzeichenField As Boolean
        
        ''' <summary>
        ''' XmlSerializer writes wartungsfensterKennzeichen only while this is True, and sets it to
        ''' True when it reads that element, so assigning the Boolean alone sends nothing.
        ''' </summary>
        Private wartungsfensterKennzeichenFieldSpecified As Boolean
        
        Private wartungsfensterTextField As String
        
        Private wartungsfensterVonField As String
        
        '''<remarks/>
        Public Property ginaInfo() As ginaInfo
            Get
                Return Me.ginaInfoField
            End Get
            Set
                Me.ginaInfoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("serviceStatusInformation", IsNullable:=true)>  _
        Public Property serviceStatusInformation() As serviceStatusInformation()
            Get
                Return Me.serviceStatusInformationField
            End Get
            Set
                Me.serviceStatusInformationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property wartungsfensterBis() As String
            Get
                Return Me.wartungsfensterBisField
            End Get
            Set
                Me.wartungsfensterBisField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property wartungsfensterHinweis() As String
            Get
                Return Me.wartungsfensterHinweisField
            End Get
            Set
                Me.wartungsfensterHinweisField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property wartungsfensterKennzeichen() As Boolean
            Get
                Return Me.wartungsfensterKennzeichenField
            End Get
            Set
                Me.wartungsfensterKennzeichenField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property wartungsfensterKennzeichenSpecified() As Boolean
            Get
                Return Me.wartungsfensterKennzeichenFieldSpecified
            End Get
            Set
                Me.wartungsfensterKennzeichenFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property wartungsfensterText() As String
            Get
                Return Me.wartungsfensterTextField
            End Get
            Set
                Me.wartungsfensterTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property wartungsfensterVon() As String
            Get
                Return Me.wartungsfensterVonField
            End Get
            Set
                Me.wartungsfensterVonField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.gina.client.chipkarte.at")>  _
    Public Class dialogsInfo
        
        ''' <summary>
        ''' Zero here can mean either a real count of zero or an absent element;
        ''' currentDialogsCountSpecified decides which.
        ''' </summary>
        Private currentDialogsCountField As Integer
        
        ''' <summary>
        ''' Must be set to True by any caller that builds a dialogsInfo to send, or
        ''' currentDialogsCount is left out of the XML.
        ''' </summary>
        Private currentDialogsCountFieldSpecified As Boolean
        
        Private maxDialogsCountField As Integer
        
        ''' <summary>
        ''' Paired with maxDialogsCount in the same way; a response without that element leaves both
        ''' at their defaults, False and 0.
        ''' </summary>
        Private maxDialogsCountFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property currentDialogsCount() As Integer
            Get
                Return Me.currentDialogsCountField
            End Get
            Set
                Me.currentDialogsCountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property currentDialogsCountSpecified() As Boolean
            Get
                Return Me.currentDialogsCountFieldSpecified
            End Get
            Set
                Me.currentDialogsCountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property maxDialogsCount() As Integer
            Get
                Return Me.maxDialogsCountField
            End Get
            Set
                Me.maxDialogsCountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property maxDialogsCountSpecified() As Boolean
            Get
                Return Me.maxDialogsCountFieldSpecified
            End Get
            Set
                Me.maxDialogsCountFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class connectivityCheckAvailableCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Receives the array built by the async invocation; Result reads only index 0, so the call
        ''' is expected to yield a single return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly. The base class stores the exception,
        ''' cancellation flag and user state that Result checks first.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' If the call failed, this throws a TargetInvocationException wrapping the stored
                ' error; if the call was cancelled, it throws InvalidOperationException. Either
                ' way the cast below is never reached.
                Me.RaiseExceptionIfNecessary
                ' Under VB conversion rules a Nothing in results(0) becomes False, so an empty
                ' reply cannot be told apart from a real false answer.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCardReadersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array reference is kept as passed in, so Result reflects whatever the invoking
            ' code placed at index 0.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cardReader()
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast to cardReader() fails if index 0 holds another type, and a Nothing
                ' element yields Nothing rather than an empty array.
                Return CType(Me.results(0),cardReader())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getFreeDialogsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' As in the other completion arguments, no result is read or cast until Result is
            ' accessed, so a failed call raises nothing until then.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dialogsInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the same dialogsInfo instance each time it is read, so changes to it are
                ' seen by every later reader.
                Return CType(Me.results(0),dialogsInfo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getGinaAndServiceavailabilityInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As statusInformationen
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned statusInformationen may have Nothing in ginaInfo or
                ' serviceStatusInformation when the response leaves those elements out.
                Return CType(Me.results(0),statusInformationen)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getGinaSoftwareVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ginaVersion
            Get
                Me.RaiseExceptionIfNecessary
                ' Like the other Result properties, reading this inside a Completed handler
                ' without first checking Error or Cancelled can throw.
                Return CType(Me.results(0),ginaVersion)
            End Get
        End Property
    End Class
    
End Namespace
