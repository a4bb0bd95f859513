Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AUTH
    
    ''' <summary>
    ''' The properties serialize as child elements named after each property in the type's
    ''' namespace; SerializableAttribute also allows runtime serialization of the private fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.auth.client.chipkarte.at")>  _
    Public Class vertragspartnerV2
        
        ''' <summary>
        ''' Each backing field is written only through its property setter, which does no
        ''' validation, so Nothing and any string content pass through unchanged.
        ''' </summary>
        Private anredeCodeField As String
        
        Private authenticationStatusField As AUTH.authenticationStatus
        
        Private druckNachnameField As String
        
        Private druckVornameField As String
        
        Private druckTitelHintenField As String
        
        Private druckTitelVorneField As String
        
        ''' <summary>
        ''' This is held as a plain string, so no date parsing or format check happens here; the
        ''' text is kept exactly as it appears in the XML.
        ''' </summary>
        Private geburtsdatumField As String
        
        Private nachnameField As String
        
        ''' <summary>
        ''' Stays Nothing until a caller or the deserializer assigns an array.
        ''' </summary>
        Private ordinationField() As AUTH.ordination
        
        Private titelHintenField As String
        
        Private titelVorneField As String
        
        Private vornameField As String
        
        Private vpIdField As String
        
        Private vpNummerField As String
        
        Public Property anredeCode() As String
            Get
                Return Me.anredeCodeField
            End Get
            Set
                Me.anredeCodeField = value
            End Set
        End Property
        
        Public Property authenticationStatus() As AUTH.authenticationStatus
            Get
                Return Me.authenticationStatusField
            End Get
            Set
                Me.authenticationStatusField = value
            End Set
        End Property
        
        Public Property druckNachname() As String
            Get
                Return Me.druckNachnameField
            End Get
            Set
                Me.druckNachnameField = value
            End Set
        End Property
        
        Public Property druckVorname() As String
            Get
                Return Me.druckVornameField
            End Get
            Set
                Me.druckVornameField = value
            End Set
        End Property
        
        Public Property druckTitelHinten() As String
            Get
                Return Me.druckTitelHintenField
            End Get
            Set
                Me.druckTitelHintenField = value
            End Set
        End Property
        
        Public Property druckTitelVorne() As String
            Get
                Return Me.druckTitelVorneField
            End Get
            Set
                Me.druckTitelVorneField = value
            End Set
        End Property
        
        Public Property geburtsdatum() As String
            Get
                Return Me.geburtsdatumField
            End Get
            Set
                Me.geburtsdatumField = value
            End Set
        End Property
        
        Public Property nachname() As String
            Get
                Return Me.nachnameField
            End Get
            Set
                Me.nachnameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The XmlElementAttribute writes each array item as its own repeated ordination element
        ''' directly under this object, with no wrapper element; IsNullable true makes a Nothing
        ''' item appear as an xsi:nil element instead of being dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ordination", IsNullable:=true)>  _
        Public Property ordination() As AUTH.ordination()
            Get
                Return Me.ordinationField
            End Get
            Set
                Me.ordinationField = value
            End Set
        End Property
        
        Public Property titelHinten() As String
            Get
                Return Me.titelHintenField
            End Get
            Set
                Me.titelHintenField = value
            End Set
        End Property
        
        Public Property titelVorne() As String
            Get
                Return Me.titelVorneField
            End Get
            Set
                Me.titelVorneField = value
            End Set
        End Property
        
        Public Property vorname() As String
            Get
                Return Me.vornameField
            End Get
            Set
                Me.vornameField = value
            End Set
        End Property
        
        Public Property vpId() As String
            Get
                Return Me.vpIdField
            End Get
            Set
                Me.vpIdField = value
            End Set
        End Property
        
        Public Property vpNummer() As String
            Get
                Return Me.vpNummerField
            End Get
            Set
                Me.vpNummerField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Groups a dialog id and a second string value with the partner record in one object, and it
    ''' is what both Result properties below return.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.auth.client.chipkarte.at")>  _
    Public Class dialogData
        
        Private dialogIdField As String
        
        Private herstellerIdAblaufdatumField As String
        
        ''' <summary>
        ''' Holds a reference to one vertragspartnerV2, which serializes as a nested vp element;
        ''' Nothing leaves the partner data absent.
        ''' </summary>
        Private vpField As vertragspartnerV2
        
        Public Property dialogId() As String
            Get
                Return Me.dialogIdField
            End Get
            Set
                Me.dialogIdField = value
            End Set
        End Property
        
        Public Property herstellerIdAblaufdatum() As String
            Get
                Return Me.herstellerIdAblaufdatumField
            End Get
            Set
                Me.herstellerIdAblaufdatumField = value
            End Set
        End Property
        
        Public Property vp() As vertragspartnerV2
            Get
                Return Me.vpField
            End Get
            Set
                Me.vpField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the outcome of an authenticateDialog asynchronous call: error and cancellation state
    ''' live in the base class, and the payload lives in results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class authenticateDialogCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The untyped values returned by the call; only index 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in the same assembly; the base constructor stores
        ''' exception, cancelled and userState before results is kept.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dialogData
            Get
                ' The base method throws if the call failed, wrapping the stored exception in a
                ' TargetInvocationException, or throws InvalidOperationException if it was
                ' cancelled, so a failed or cancelled call never reaches the cast below.
                Me.RaiseExceptionIfNecessary
                ' Needs results to hold at least one element: an empty array throws
                ' IndexOutOfRangeException, a Nothing element returns Nothing, and an element of
                ' another type throws InvalidCastException.
                Return CType(Me.results(0),dialogData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same structure and Result rules as authenticateDialogCompletedEventArgs, but it reports the
    ''' authenticateDialogEnt call, which also yields a dialogData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class authenticateDialogEntCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dialogData
            Get
                ' As above, reading Result after an error or cancellation throws here instead of
                ' returning data, so handlers should check Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dialogData)
            End Get
        End Property
    End Class
    
End Namespace
