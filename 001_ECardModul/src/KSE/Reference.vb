' Declares the data classes that XmlSerializer maps to and from the XML messages of a SOAP
' service, plus the argument classes that carry the results of its asynchronous calls. Each data
' class keeps private backing fields behind public properties with no logic of their own, so
' whatever a caller or the serializer stores is handed back unchanged. Value-typed members are
' paired with an XmlIgnore'd Specified flag that decides whether the element is written and
' records whether it was read. The classes nest: ergebnisKonsultationFoto holds an
' ergebnisKonsultation, which holds konsultationsdaten, which holds a konsultationsBeleg and two
' svPersonV2 records. Each completed-event argument class stores an Object array and, when Result
' is read, first rethrows any failure or cancellation, then casts the array's first element to the
' operation's return type.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace KSE
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class konsultationsBeleg
        
        ''' <summary>
        ''' konsultationsBeleg keeps all its values in these private fields, but the serializer
        ''' works only through the public properties, and by default each element is named after its
        ''' property. A rename or type change must therefore be made on the property to affect the
        ''' XML. Every String member here is stored as given, with no parsing or format check, so
        ''' any text, including an empty string, passes straight through.
        ''' </summary>
        Private abrechnungsPeriodeField As String
        
        Private abstimmungsBelegField As String
        
        Private anspruchsartField As String
        
        Private bearbeitungsDatumField As String
        
        ''' <summary>
        ''' bearbeitungsDatumClientSignatur is a String while clientSignatur is Byte(). Only the
        ''' Byte() members carry the base64Binary mapping, so this value is written as ordinary
        ''' text.
        ''' </summary>
        Private bearbeitungsDatumClientSignaturField As String
        
        Private behandlungsDatumField As String
        
        Private behandlungsfallCodeField As String
        
        ''' <summary>
        ''' An Integer can never be Nothing. Its default of 0 therefore looks the same as a 0 that
        ''' arrived in the XML unless the companion flag below is checked.
        ''' </summary>
        Private belegInhaltVersionField As Integer
        
        ''' <summary>
        ''' XmlSerializer finds this flag through the "&lt;property&gt;Specified" naming rule. When
        ''' it is False, the belegInhaltVersion element is left out of the output, and after reading
        ''' it is True only if the element was present. Example: belegInhaltVersion = 3 with this
        ''' flag still False produces no element at all, so a caller must set both.
        ''' </summary>
        Private belegInhaltVersionFieldSpecified As Boolean
        
        Private bezugsBereichField As String
        
        Private bundeslandCodeField As String
        
        ''' <summary>
        ''' Holds raw bytes that the serializer writes as base64 text, which takes four characters
        ''' for every three bytes. For example, a 48-byte value becomes a 64-character element body.
        ''' A Nothing array produces no element.
        ''' </summary>
        Private clientSignaturField As Byte()
        
        Private ersatzbelegCodeField As String
        
        Private fachgebietsCodeField As String
        
        ''' <summary>
        ''' id is a Long that defaults to 0. The paired idFieldSpecified is what tells an unset id
        ''' apart from a real 0.
        ''' </summary>
        Private idField As Long
        
        Private idFieldSpecified As Boolean
        
        Private konsultationsartCodeField As String
        
        ''' <summary>
        ''' Boolean members such as kostenanteilbefreit default to False. Without
        ''' kostenanteilbefreitFieldSpecified, that default would be indistinguishable from an
        ''' explicit False, so the flag is the only record here that the value was sent.
        ''' </summary>
        Private kostenanteilbefreitField As Boolean
        
        Private kostenanteilbefreitFieldSpecified As Boolean
        
        Private leistungsSvtCodeField As String
        
        Private leistungsrechtlichesLimitGeprueftField As String
        
        ''' <summary>
        ''' ordNummer follows the same Integer-plus-flag pattern. Reading code should test
        ''' ordNummerSpecified before trusting a 0 here.
        ''' </summary>
        Private ordNummerField As Integer
        
        Private ordNummerFieldSpecified As Boolean
        
        Private originalSvtCodeField As String
        
        Private overLimitField As Boolean
        
        Private overLimitFieldSpecified As Boolean
        
        Private rezeptgebbefreitField As Boolean
        
        Private rezeptgebbefreitFieldSpecified As Boolean
        
        ''' <summary>
        ''' serverSignatur gets the same base64 mapping as clientSignatur. The getter returns this
        ''' array itself, not a copy, so writing into the returned array changes the stored bytes.
        ''' </summary>
        Private serverSignaturField As Byte()
        
        Private signaturFormatClientField As String
        
        Private signaturFormatServerField As String
        
        Private statusField As String
        
        Private svNummerField As String
        
        Private svNummerAbgeleitetField As String
        
        ''' <summary>
        ''' txnNummer is a Long with its own flag, separate from id. Setting idSpecified has no
        ''' effect on whether txnNummer is written.
        ''' </summary>
        Private txnNummerField As Long
        
        Private txnNummerFieldSpecified As Boolean
        
        Private verrechnungsSvtCodeField As String
        
        Private versichertenKategorieField As String
        
        Private versichertenartCodeField As String
        
        ''' <summary>
        ''' version and belegInhaltVersion are separate Integers with separate flags. Setting either
        ''' value or flag leaves the other pair untouched.
        ''' </summary>
        Private versionField As Integer
        
        Private versionFieldSpecified As Boolean
        
        ''' <summary>
        ''' Like every String member, vpNummer needs no Specified flag, because a Nothing reference
        ''' already causes the element to be omitted on write.
        ''' </summary>
        Private vpNummerField As String
        
        Public Property abrechnungsPeriode() As String
            Get
                ' Getters in this class only return the backing field. A value that never arrived
                ' in the XML comes back as Nothing for strings and as 0 or False for value types.
                Return Me.abrechnungsPeriodeField
            End Get
            Set
                ' Setters store without checks, so an empty string is kept and written as an empty
                ' element rather than being treated as absent.
                Me.abrechnungsPeriodeField = value
            End Set
        End Property
        
        Public Property abstimmungsBeleg() As String
            Get
                Return Me.abstimmungsBelegField
            End Get
            Set
                Me.abstimmungsBelegField = value
            End Set
        End Property
        
        Public Property anspruchsart() As String
            Get
                Return Me.anspruchsartField
            End Get
            Set
                Me.anspruchsartField = value
            End Set
        End Property
        
        Public Property bearbeitungsDatum() As String
            Get
                Return Me.bearbeitungsDatumField
            End Get
            Set
                Me.bearbeitungsDatumField = value
            End Set
        End Property
        
        Public Property bearbeitungsDatumClientSignatur() As String
            Get
                Return Me.bearbeitungsDatumClientSignaturField
            End Get
            Set
                Me.bearbeitungsDatumClientSignaturField = value
            End Set
        End Property
        
        Public Property behandlungsDatum() As String
            Get
                Return Me.behandlungsDatumField
            End Get
            Set
                Me.behandlungsDatumField = value
            End Set
        End Property
        
        Public Property behandlungsfallCode() As String
            Get
                Return Me.behandlungsfallCodeField
            End Get
            Set
                Me.behandlungsfallCodeField = value
            End Set
        End Property
        
        Public Property belegInhaltVersion() As Integer
            Get
                Return Me.belegInhaltVersionField
            End Get
            Set
                Me.belegInhaltVersionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore stops the flag from becoming an element of its own. The serializer still reads
        ''' it to decide whether belegInhaltVersion is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property belegInhaltVersionSpecified() As Boolean
            Get
                Return Me.belegInhaltVersionFieldSpecified
            End Get
            Set
                ' Setting this to False suppresses belegInhaltVersion in the output even when a
                ' nonzero value is stored.
                Me.belegInhaltVersionFieldSpecified = value
            End Set
        End Property
        
        Public Property bezugsBereich() As String
            Get
                Return Me.bezugsBereichField
            End Get
            Set
                Me.bezugsBereichField = value
            End Set
        End Property
        
        Public Property bundeslandCode() As String
            Get
                Return Me.bundeslandCodeField
            End Get
            Set
                Me.bundeslandCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Declares the schema type base64Binary for this element, so clientSignatur travels as a
        ''' single base64 text node.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property clientSignatur() As Byte()
            Get
                Return Me.clientSignaturField
            End Get
            Set
                Me.clientSignaturField = value
            End Set
        End Property
        
        Public Property ersatzbelegCode() As String
            Get
                Return Me.ersatzbelegCodeField
            End Get
            Set
                Me.ersatzbelegCodeField = value
            End Set
        End Property
        
        Public Property fachgebietsCode() As String
            Get
                Return Me.fachgebietsCodeField
            End Get
            Set
                Me.fachgebietsCodeField = value
            End Set
        End Property
        
        Public Property id() As Long
            Get
                Return Me.idField
            End Get
            Set
                ' Assigning id does not set idSpecified. Both must be set for id to appear in the
                ' written XML.
                Me.idField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property idSpecified() As Boolean
            Get
                Return Me.idFieldSpecified
            End Get
            Set
                ' Setting idSpecified to True while id is still 0 writes an id element with the
                ' value 0.
                Me.idFieldSpecified = value
            End Set
        End Property
        
        Public Property konsultationsartCode() As String
            Get
                Return Me.konsultationsartCodeField
            End Get
            Set
                Me.konsultationsartCodeField = value
            End Set
        End Property
        
        Public Property kostenanteilbefreit() As Boolean
            Get
                Return Me.kostenanteilbefreitField
            End Get
            Set
                ' Storing True here is not enough on its own; kostenanteilbefreitSpecified must
                ' also be True, or the element is omitted.
                Me.kostenanteilbefreitField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property kostenanteilbefreitSpecified() As Boolean
            Get
                Return Me.kostenanteilbefreitFieldSpecified
            End Get
            Set
                Me.kostenanteilbefreitFieldSpecified = value
            End Set
        End Property
        
        Public Property leistungsSvtCode() As String
            Get
                Return Me.leistungsSvtCodeField
            End Get
            Set
                Me.leistungsSvtCodeField = value
            End Set
        End Property
        
        Public Property leistungsrechtlichesLimitGeprueft() As String
            Get
                Return Me.leistungsrechtlichesLimitGeprueftField
            End Get
            Set
                Me.leistungsrechtlichesLimitGeprueftField = value
            End Set
        End Property
        
        Public Property ordNummer() As Integer
            Get
                Return Me.ordNummerField
            End Get
            Set
                Me.ordNummerField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ordNummerSpecified() As Boolean
            Get
                Return Me.ordNummerFieldSpecified
            End Get
            Set
                ' After reading, this is True only when ordNummer was present. Code that copies
                ' ordNummer from one object to another should copy this flag along with the value.
                Me.ordNummerFieldSpecified = value
            End Set
        End Property
        
        Public Property originalSvtCode() As String
            Get
                Return Me.originalSvtCodeField
            End Get
            Set
                Me.originalSvtCodeField = value
            End Set
        End Property
        
        Public Property overLimit() As Boolean
            Get
                Return Me.overLimitField
            End Get
            Set
                ' The stored Boolean is written only if overLimitSpecified is True; otherwise this
                ' assignment has no visible effect on the XML.
                Me.overLimitField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property overLimitSpecified() As Boolean
            Get
                Return Me.overLimitFieldSpecified
            End Get
            Set
                Me.overLimitFieldSpecified = value
            End Set
        End Property
        
        Public Property rezeptgebbefreit() As Boolean
            Get
                Return Me.rezeptgebbefreitField
            End Get
            Set
                Me.rezeptgebbefreitField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rezeptgebbefreitSpecified() As Boolean
            Get
                Return Me.rezeptgebbefreitFieldSpecified
            End Get
            Set
                Me.rezeptgebbefreitFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property serverSignatur() As Byte()
            Get
                Return Me.serverSignaturField
            End Get
            Set
                ' Stores the caller's array reference. Later changes the caller makes to that
                ' array show up in serverSignatur.
                Me.serverSignaturField = value
            End Set
        End Property
        
        Public Property signaturFormatClient() As String
            Get
                Return Me.signaturFormatClientField
            End Get
            Set
                Me.signaturFormatClientField = value
            End Set
        End Property
        
        Public Property signaturFormatServer() As String
            Get
                Return Me.signaturFormatServerField
            End Get
            Set
                Me.signaturFormatServerField = value
            End Set
        End Property
        
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property svNummer() As String
            Get
                Return Me.svNummerField
            End Get
            Set
                Me.svNummerField = value
            End Set
        End Property
        
        Public Property svNummerAbgeleitet() As String
            Get
                Return Me.svNummerAbgeleitetField
            End Get
            Set
                Me.svNummerAbgeleitetField = value
            End Set
        End Property
        
        Public Property txnNummer() As Long
            Get
                Return Me.txnNummerField
            End Get
            Set
                Me.txnNummerField = value
            End Set
        End Property
        
        ''' <summary>
        ''' As with the other Specified flags, XmlIgnore keeps this Boolean out of the XML while it
        ''' still governs whether txnNummer is emitted.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property txnNummerSpecified() As Boolean
            Get
                Return Me.txnNummerFieldSpecified
            End Get
            Set
                Me.txnNummerFieldSpecified = value
            End Set
        End Property
        
        Public Property verrechnungsSvtCode() As String
            Get
                Return Me.verrechnungsSvtCodeField
            End Get
            Set
                Me.verrechnungsSvtCodeField = value
            End Set
        End Property
        
        Public Property versichertenKategorie() As String
            Get
                Return Me.versichertenKategorieField
            End Get
            Set
                Me.versichertenKategorieField = value
            End Set
        End Property
        
        Public Property versichertenartCode() As String
            Get
                Return Me.versichertenartCodeField
            End Get
            Set
                Me.versichertenartCodeField = value
            End Set
        End Property
        
        Public Property version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property versionSpecified() As Boolean
            Get
                Return Me.versionFieldSpecified
            End Get
            Set
                ' Once deserialization has set this to False, version stays at 0, and that 0 means
                ' "not sent" rather than a real version.
                Me.versionFieldSpecified = value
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class limitValue
        
        ''' <summary>
        ''' limitValue pairs a limitCode string with a Long value. The value is governed by
        ''' valueSpecified, like the other value-typed members in this file.
        ''' </summary>
        Private limitCodeField As String
        
        Private valueField As Long
        
        ''' <summary>
        ''' Without this flag, a value of 0 could not be told apart from a missing value element.
        ''' </summary>
        Private valueFieldSpecified As Boolean
        
        Public Property limitCode() As String
            Get
                Return Me.limitCodeField
            End Get
            Set
                Me.limitCodeField = value
            End Set
        End Property
        
        Public Property value() As Long
            Get
                Return Me.valueField
            End Get
            Set
                ' Inside this setter, the bare name value is the setter's implicit parameter,
                ' which shadows the property of the same name. This line therefore stores the
                ' incoming Long and does not call the property again.
                Me.valueField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property valueSpecified() As Boolean
            Get
                Return Me.valueFieldSpecified
            End Get
            Set
                ' Here value is again the setter's own parameter, this time a Boolean, because the
                ' name binds to whichever accessor it appears in.
                Me.valueFieldSpecified = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class limitKonfig
        
        ''' <summary>
        ''' limitKonfig keeps datumBis and datumVon as strings with no ordering check. A datumBis
        ''' that comes before datumVon is stored exactly as given.
        ''' </summary>
        Private datumBisField As String
        
        Private datumVonField As String
        
        Private limitCodeField As String
        
        Private limitTypeField As String
        
        ''' <summary>
        ''' In limitKonfig, limitValue is an Integer property unrelated to the limitValue class,
        ''' even though the limit class uses that class under the same name. Inside this class the
        ''' name always means this Integer.
        ''' </summary>
        Private limitValueField As Integer
        
        Private limitValueFieldSpecified As Boolean
        
        ''' <summary>
        ''' limitValuePercent accepts any Integer without a range check; values such as 150 or -5
        ''' are kept unchanged. Its own Specified flag separates 0 from absent.
        ''' </summary>
        Private limitValuePercentField As Integer
        
        Private limitValuePercentFieldSpecified As Boolean
        
        ''' <summary>
        ''' valueType and limitType are free strings. Nothing in this class links either of them to
        ''' whether limitValue or limitValuePercent is filled.
        ''' </summary>
        Private valueTypeField As String
        
        Public Property datumBis() As String
            Get
                Return Me.datumBisField
            End Get
            Set
                Me.datumBisField = value
            End Set
        End Property
        
        Public Property datumVon() As String
            Get
                Return Me.datumVonField
            End Get
            Set
                Me.datumVonField = value
            End Set
        End Property
        
        Public Property limitCode() As String
            Get
                Return Me.limitCodeField
            End Get
            Set
                Me.limitCodeField = value
            End Set
        End Property
        
        Public Property limitType() As String
            Get
                Return Me.limitTypeField
            End Get
            Set
                Me.limitTypeField = value
            End Set
        End Property
        
        Public Property limitValue() As Integer
            Get
                Return Me.limitValueField
            End Get
            Set
                Me.limitValueField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property limitValueSpecified() As Boolean
            Get
                Return Me.limitValueFieldSpecified
            End Get
            Set
                Me.limitValueFieldSpecified = value
            End Set
        End Property
        
        Public Property limitValuePercent() As Integer
            Get
                Return Me.limitValuePercentField
            End Get
            Set
                Me.limitValuePercentField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property limitValuePercentSpecified() As Boolean
            Get
                Return Me.limitValuePercentFieldSpecified
            End Get
            Set
                Me.limitValuePercentFieldSpecified = value
            End Set
        End Property
        
        Public Property valueType() As String
            Get
                Return Me.valueTypeField
            End Get
            Set
                Me.valueTypeField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class limit
        
        ''' <summary>
        ''' limit groups a fachgebietsCode and an svtCode with two arrays, one of limitKonfig
        ''' entries and one of limitValue entries.
        ''' </summary>
        Private fachgebietsCodeField As String
        
        ''' <summary>
        ''' Arrays are fixed in size and there is no Add method here. To add an entry, a caller must
        ''' build a new array and assign it through limitConfig.
        ''' </summary>
        Private limitConfigField() As limitKonfig
        
        ''' <summary>
        ''' The element type here is the limitValue class. In an As clause the name is read as a
        ''' type, while Me.limitValue in this class refers to the property of type limitValue().
        ''' </summary>
        Private limitValueField() As limitValue
        
        Private svtCodeField As String
        
        Public Property fachgebietsCode() As String
            Get
                Return Me.fachgebietsCodeField
            End Get
            Set
                Me.fachgebietsCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each array item is written as its own sibling element named limitConfig, with no wrapper
        ''' element; the name comes from this attribute, not from the class name limitKonfig.
        ''' IsNullable writes a Nothing item as an element marked xsi:nil="true". Example: an array
        ''' whose second of two items is Nothing yields two limitConfig elements, the second one
        ''' nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("limitConfig", IsNullable:=true)>  _
        Public Property limitConfig() As limitKonfig()
            Get
                Return Me.limitConfigField
            End Get
            Set
                Me.limitConfigField = value
            End Set
        End Property
        
        ''' <summary>
        ''' limitValue entries use the same mapping: repeated limitValue elements, with nil elements
        ''' standing for Nothing items.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("limitValue", IsNullable:=true)>  _
        Public Property limitValue() As limitValue()
            Get
                Return Me.limitValueField
            End Get
            Set
                Me.limitValueField = value
            End Set
        End Property
        
        Public Property svtCode() As String
            Get
                Return Me.svtCodeField
            End Get
            Set
                Me.svtCodeField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class konsultationdatenAnfrage
        
        ''' <summary>
        ''' konsultationdatenAnfrage keeps anfrageId and timestamp as strings and holds its criteria
        ''' in a nested suchFilter object.
        ''' </summary>
        Private anfrageIdField As String
        
        ''' <summary>
        ''' filter holds a reference, not a copy, of the suchFilter that was assigned. If filter is
        ''' Nothing, no filter element is written.
        ''' </summary>
        Private filterField As suchFilter
        
        ''' <summary>
        ''' status is an Integer paired with statusSpecified. While that flag is False, the status
        ''' element is left out even when status is nonzero.
        ''' </summary>
        Private statusField As Integer
        
        Private statusFieldSpecified As Boolean
        
        Private timestampField As String
        
        Public Property anfrageId() As String
            Get
                Return Me.anfrageIdField
            End Get
            Set
                Me.anfrageIdField = value
            End Set
        End Property
        
        Public Property filter() As suchFilter
            Get
                Return Me.filterField
            End Get
            Set
                Me.filterField = value
            End Set
        End Property
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property statusSpecified() As Boolean
            Get
                Return Me.statusFieldSpecified
            End Get
            Set
                Me.statusFieldSpecified = value
            End Set
        End Property
        
        Public Property timestamp() As String
            Get
                Return Me.timestampField
            End Get
            Set
                ' timestamp is stored as text; no date format is applied or checked in this class.
                Me.timestampField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class suchFilter
        
        ''' <summary>
        ''' suchFilter holds only strings, so any criterion left as Nothing is simply omitted from
        ''' the XML and no Specified flags are needed.
        ''' </summary>
        Private behandlungsfallCodeField As String
        
        Private datumBisField As String
        
        Private datumVonField As String
        
        Private fachgebietsCodeField As String
        
        Private konsultationsartCodeField As String
        
        Private ordIdField As String
        
        ''' <summary>
        ''' The field is sVNummerField but the property is SVNummer. The serializer names the
        ''' element after the property, so this class reads and writes SVNummer, while the other
        ''' classes here use svNummer, and XML names are case-sensitive.
        ''' </summary>
        Private sVNummerField As String
        
        Private svtCodeField As String
        
        Public Property behandlungsfallCode() As String
            Get
                Return Me.behandlungsfallCodeField
            End Get
            Set
                Me.behandlungsfallCodeField = value
            End Set
        End Property
        
        Public Property datumBis() As String
            Get
                Return Me.datumBisField
            End Get
            Set
                Me.datumBisField = value
            End Set
        End Property
        
        Public Property datumVon() As String
            Get
                Return Me.datumVonField
            End Get
            Set
                Me.datumVonField = value
            End Set
        End Property
        
        Public Property fachgebietsCode() As String
            Get
                Return Me.fachgebietsCodeField
            End Get
            Set
                Me.fachgebietsCodeField = value
            End Set
        End Property
        
        Public Property konsultationsartCode() As String
            Get
                Return Me.konsultationsartCodeField
            End Get
            Set
                Me.konsultationsartCodeField = value
            End Set
        End Property
        
        Public Property ordId() As String
            Get
                Return Me.ordIdField
            End Get
            Set
                Me.ordIdField = value
            End Set
        End Property
        
        Public Property SVNummer() As String
            Get
                Return Me.sVNummerField
            End Get
            Set
                ' The setter assigns the lowercase-s backing field; only the property's spelling
                ' affects the element name.
                Me.sVNummerField = value
            End Set
        End Property
        
        Public Property svtCode() As String
            Get
                Return Me.svtCodeField
            End Get
            Set
                Me.svtCodeField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class erstkonsultationsdaten
        
        ''' <summary>
        ''' erstkonsultationsdaten has only String members, covering both the abgeleitet name fields
        ''' and the codes. Nothing means absent for each of them.
        ''' </summary>
        Private abgeleitetDruckNachnameField As String
        
        Private abgeleitetDruckVornameField As String
        
        Private abgeleitetNachnameField As String
        
        Private abgeleitetVornameField As String
        
        Private anspruchIdField As String
        
        Private behandlungsDatumField As String
        
        Private behandlungsfallCodeField As String
        
        Private fachgebietsCodeField As String
        
        Private konsultationsartCodeField As String
        
        Private svNummerField As String
        
        ''' <summary>
        ''' svNummer and svNummerAbgeleitet are separate strings, and nothing in this class keeps
        ''' them consistent with each other.
        ''' </summary>
        Private svNummerAbgeleitetField As String
        
        Private svtCodeField As String
        
        Public Property abgeleitetDruckNachname() As String
            Get
                Return Me.abgeleitetDruckNachnameField
            End Get
            Set
                Me.abgeleitetDruckNachnameField = value
            End Set
        End Property
        
        Public Property abgeleitetDruckVorname() As String
            Get
                Return Me.abgeleitetDruckVornameField
            End Get
            Set
                Me.abgeleitetDruckVornameField = value
            End Set
        End Property
        
        Public Property abgeleitetNachname() As String
            Get
                Return Me.abgeleitetNachnameField
            End Get
            Set
                Me.abgeleitetNachnameField = value
            End Set
        End Property
        
        Public Property abgeleitetVorname() As String
            Get
                Return Me.abgeleitetVornameField
            End Get
            Set
                Me.abgeleitetVornameField = value
            End Set
        End Property
        
        Public Property anspruchId() As String
            Get
                Return Me.anspruchIdField
            End Get
            Set
                Me.anspruchIdField = value
            End Set
        End Property
        
        Public Property behandlungsDatum() As String
            Get
                Return Me.behandlungsDatumField
            End Get
            Set
                Me.behandlungsDatumField = value
            End Set
        End Property
        
        Public Property behandlungsfallCode() As String
            Get
                Return Me.behandlungsfallCodeField
            End Get
            Set
                Me.behandlungsfallCodeField = value
            End Set
        End Property
        
        Public Property fachgebietsCode() As String
            Get
                Return Me.fachgebietsCodeField
            End Get
            Set
                Me.fachgebietsCodeField = value
            End Set
        End Property
        
        Public Property konsultationsartCode() As String
            Get
                Return Me.konsultationsartCodeField
            End Get
            Set
                Me.konsultationsartCodeField = value
            End Set
        End Property
        
        Public Property svNummer() As String
            Get
                Return Me.svNummerField
            End Get
            Set
                Me.svNummerField = value
            End Set
        End Property
        
        Public Property svNummerAbgeleitet() As String
            Get
                Return Me.svNummerAbgeleitetField
            End Get
            Set
                Me.svNummerAbgeleitetField = value
            End Set
        End Property
        
        Public Property svtCode() As String
            Get
                Return Me.svtCodeField
            End Get
            Set
                Me.svtCodeField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class konsultationsdatenSuchergebnis
        
        ''' <summary>
        ''' konsultationsdatenSuchergebnis holds two independent arrays. Nothing in this class
        ''' requires them to have the same length or corresponding positions.
        ''' </summary>
        Private konsultationsDatenField() As konsultationsdaten
        
        ''' <summary>
        ''' Each konsultationsId entry is a Nullable(Of Long), so a nil element in the XML becomes a
        ''' Nothing entry instead of failing or turning into 0.
        ''' </summary>
        Private konsultationsIdField() As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Items are written as repeated konsultationsDaten elements with no wrapper; a Nothing
        ''' item becomes a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("konsultationsDaten", IsNullable:=true)>  _
        Public Property konsultationsDaten() As konsultationsdaten()
            Get
                Return Me.konsultationsDatenField
            End Get
            Set
                Me.konsultationsDatenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable combined with Nullable(Of Long) lets an empty id keep its place in the list.
        ''' For example, {5, Nothing, 7} writes three konsultationsId elements, the middle one nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("konsultationsId", IsNullable:=true)>  _
        Public Property konsultationsId() As System.Nullable(Of Long)()
            Get
                Return Me.konsultationsIdField
            End Get
            Set
                Me.konsultationsIdField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class konsultationsdaten
        
        ''' <summary>
        ''' konsultationsdaten combines one konsultationsBeleg with two svPersonV2 records under
        ''' different element names. Which record a reader gets depends only on the property used,
        ''' angehoerigenDaten or versichertenDaten.
        ''' </summary>
        Private angehoerigenDatenField As svPersonV2
        
        ''' <summary>
        ''' A Nothing konsultationsBeleg writes no element, and after reading it stays Nothing if
        ''' the element was missing, so callers must check it before reaching into its fields.
        ''' </summary>
        Private konsultationsBelegField As konsultationsBeleg
        
        Private versichertenDatenField As svPersonV2
        
        Public Property angehoerigenDaten() As svPersonV2
            Get
                Return Me.angehoerigenDatenField
            End Get
            Set
                Me.angehoerigenDatenField = value
            End Set
        End Property
        
        Public Property konsultationsBeleg() As konsultationsBeleg
            Get
                Return Me.konsultationsBelegField
            End Get
            Set
                Me.konsultationsBelegField = value
            End Set
        End Property
        
        Public Property versichertenDaten() As svPersonV2
            Get
                Return Me.versichertenDatenField
            End Get
            Set
                Me.versichertenDatenField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Partial Public Class svPersonV2
        
        ''' <summary>
        ''' svPersonV2 is declared in a different XML namespace from the other types in this file,
        ''' so its elements are qualified differently from their konsultationsdaten parent.
        ''' </summary>
        Private druckNachnameField As String
        
        Private druckTitelHintenField As String
        
        ''' <summary>
        ''' The druck fields and the plain name and title fields are separate strings. Setting
        ''' vorname does not fill druckVorname, and setting druckVorname does not fill vorname.
        ''' </summary>
        Private druckTitelVorneField As String
        
        Private druckVornameField As String
        
        ''' <summary>
        ''' geburtsdatum and geschlecht are plain strings; this class applies no format or
        ''' allowed-value check to them.
        ''' </summary>
        Private geburtsdatumField As String
        
        Private geschlechtField As String
        
        Private nachnameField As String
        
        Private svNummerField As String
        
        Private titelHintenField As String
        
        Private titelVorneField As String
        
        Private vornameField As String
        
        Public Property druckNachname() As String
            Get
                Return Me.druckNachnameField
            End Get
            Set
                Me.druckNachnameField = value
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
        
        Public Property druckVorname() As String
            Get
                Return Me.druckVornameField
            End Get
            Set
                Me.druckVornameField = value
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
        
        Public Property geschlecht() As String
            Get
                Return Me.geschlechtField
            End Get
            Set
                Me.geschlechtField = value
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
        
        Public Property svNummer() As String
            Get
                Return Me.svNummerField
            End Get
            Set
                Me.svNummerField = value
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
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class zusatzinformation
        
        ''' <summary>
        ''' zusatzinformation has two value-typed members, each with its own Specified flag, plus
        ''' the strings svtCode and zusatzinformationsText.
        ''' </summary>
        Private antwortAnzeigeBedingungField As Integer
        
        Private antwortAnzeigeBedingungFieldSpecified As Boolean
        
        Private svtCodeField As String
        
        ''' <summary>
        ''' zusatzinformationsAntwortId is a Long. Check zusatzinformationsAntwortIdSpecified first
        ''' to learn whether a 0 actually came from the XML.
        ''' </summary>
        Private zusatzinformationsAntwortIdField As Long
        
        Private zusatzinformationsAntwortIdFieldSpecified As Boolean
        
        Private zusatzinformationsTextField As String
        
        Public Property antwortAnzeigeBedingung() As Integer
            Get
                Return Me.antwortAnzeigeBedingungField
            End Get
            Set
                Me.antwortAnzeigeBedingungField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property antwortAnzeigeBedingungSpecified() As Boolean
            Get
                Return Me.antwortAnzeigeBedingungFieldSpecified
            End Get
            Set
                Me.antwortAnzeigeBedingungFieldSpecified = value
            End Set
        End Property
        
        Public Property svtCode() As String
            Get
                Return Me.svtCodeField
            End Get
            Set
                Me.svtCodeField = value
            End Set
        End Property
        
        Public Property zusatzinformationsAntwortId() As Long
            Get
                Return Me.zusatzinformationsAntwortIdField
            End Get
            Set
                Me.zusatzinformationsAntwortIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property zusatzinformationsAntwortIdSpecified() As Boolean
            Get
                Return Me.zusatzinformationsAntwortIdFieldSpecified
            End Get
            Set
                Me.zusatzinformationsAntwortIdFieldSpecified = value
            End Set
        End Property
        
        Public Property zusatzinformationsText() As String
            Get
                Return Me.zusatzinformationsTextField
            End Get
            Set
                Me.zusatzinformationsTextField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class ergebnisKonsultation
        
        ''' <summary>
        ''' ergebnisKonsultation bundles one konsultationsdaten with the message codes, a list of
        ''' konsultationsBeleg entries and an optional zusatzinformation.
        ''' </summary>
        Private konsultationsDatenField As konsultationsdaten
        
        ''' <summary>
        ''' The Nullable(Of Integer) entries let nil elements survive as Nothing. Reading code must
        ''' check HasValue before using Value, which otherwise throws InvalidOperationException.
        ''' </summary>
        Private kseMessageCodesField() As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' nachsignKonsultationen reuses the konsultationsBeleg class, so each entry carries the
        ''' full set of konsultationsBeleg fields, each with its own Specified flags.
        ''' </summary>
        Private nachsignKonsultationenField() As konsultationsBeleg
        
        ''' <summary>
        ''' Nothing here means no zusatzinformation element was present; no empty instance is put in
        ''' its place.
        ''' </summary>
        Private zusatzinformationField As zusatzinformation
        
        Public Property konsultationsDaten() As konsultationsdaten
            Get
                Return Me.konsultationsDatenField
            End Get
            Set
                Me.konsultationsDatenField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("kseMessageCodes", IsNullable:=true)>  _
        Public Property kseMessageCodes() As System.Nullable(Of Integer)()
            Get
                Return Me.kseMessageCodesField
            End Get
            Set
                Me.kseMessageCodesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("nachsignKonsultationen", IsNullable:=true)>  _
        Public Property nachsignKonsultationen() As konsultationsBeleg()
            Get
                Return Me.nachsignKonsultationenField
            End Get
            Set
                Me.nachsignKonsultationenField = value
            End Set
        End Property
        
        Public Property zusatzinformation() As zusatzinformation
            Get
                Return Me.zusatzinformationField
            End Get
            Set
                Me.zusatzinformationField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Partial Public Class ergebnisKonsultationFoto
        
        ''' <summary>
        ''' ergebnisKonsultationFoto wraps one ergebnisKonsultation and a fotoInformation string.
        ''' Reaching the konsultationsBeleg takes three steps, through ergebnisKonsultation,
        ''' konsultationsDaten and konsultationsBeleg, and any step may be Nothing.
        ''' </summary>
        Private ergebnisKonsultationField As ergebnisKonsultation
        
        ''' <summary>
        ''' fotoInformation is a plain String; nothing in this class decodes or checks its contents.
        ''' </summary>
        Private fotoInformationField As String
        
        Public Property ergebnisKonsultation() As ergebnisKonsultation
            Get
                Return Me.ergebnisKonsultationField
            End Get
            Set
                Me.ergebnisKonsultationField = value
            End Set
        End Property
        
        Public Property fotoInformation() As String
            Get
                Return Me.fotoInformationField
            End Get
            Set
                Me.fotoInformationField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of the aendernKonsultation completion. AsyncCompletedEventArgs supplies
    ''' Error, Cancelled and UserState, and this class adds the typed Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class aendernKonsultationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the operation's return values as Object; Result reads only element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to the same assembly. The exception, cancel flag and user
        ''' state go to the base class, and this class keeps only results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' VB requires the base constructor call to come first. It records the exception and
            ' cancelled state that RaiseExceptionIfNecessary checks later.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference as passed, without copying it or checking its length.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As konsultationsBeleg
            Get
                ' Runs before any result is read. It throws a TargetInvocationException wrapping
                ' Error when the call failed, or an InvalidOperationException when it was
                ' cancelled, so Result never returns a value from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary()
                ' CType converts the Object at index 0. An entry of another type raises
                ' InvalidCastException, a Nothing entry yields Nothing, and an empty results array
                ' raises IndexOutOfRangeException.
                Return CType(Me.results(0), konsultationsBeleg)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class doKonsultationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' As in the other argument classes, only index 0 of this array is used, for the
        ''' doKonsultation outcome.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept by reference, so it must not be reused for another call's results
            ' while this object is still in use.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ergebnisKonsultationFoto
            Get
                ' The same order applies here: failure and cancellation are checked before the
                ' array is touched.
                Me.RaiseExceptionIfNecessary()
                ' The result is the outermost ergebnisKonsultationFoto. Callers work down through
                ' its nested properties to reach the konsultationsdaten.
                Return CType(Me.results(0), ergebnisKonsultationFoto)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class downloadKonsultationsdatenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the download call's results; the typed cast happens only later, in Result.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As konsultationsdatenSuchergebnis
            Get
                ' Accessing Result on a failed download throws again on each read, because
                ' RaiseExceptionIfNecessary re-checks Error every time.
                Me.RaiseExceptionIfNecessary()
                ' downloadKonsultationsdaten returns the same konsultationsdatenSuchergebnis type
                ' as getKonsultationsdaten and getKonsultationsdatenByIds, so code that handles
                ' one of these results fits all three.
                Return CType(Me.results(0), konsultationsdatenSuchergebnis)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getErstkonsultationenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Element 0 of this array is expected to hold an erstkonsultationsdaten array rather
            ' than a single object.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As erstkonsultationsdaten()
            Get
                Me.RaiseExceptionIfNecessary()
                ' The stored object must be an array of erstkonsultationsdaten. An empty array is
                ' a valid result with Length 0, whereas Nothing returns Nothing.
                Return CType(Me.results(0), erstkonsultationsdaten())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getKonsultationsdatenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the results of getKonsultationsdaten without inspecting them.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As konsultationsdatenSuchergebnis
            Get
                Me.RaiseExceptionIfNecessary()
                ' Returns the konsultationsdatenSuchergebnis as delivered; its two arrays may
                ' still be Nothing or contain nil entries.
                Return CType(Me.results(0), konsultationsdatenSuchergebnis)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getKonsultationsdatenAnfragenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the results of getKonsultationsdatenAnfragen without inspecting them.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As konsultationdatenAnfrage()
            Get
                Me.RaiseExceptionIfNecessary()
                ' Casts to a konsultationdatenAnfrage array. Each entry's filter and status flags
                ' must still be checked by the caller.
                Return CType(Me.results(0), konsultationdatenAnfrage())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getKonsultationsdatenByIdsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the results of the by-ids call exactly as received.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As konsultationsdatenSuchergebnis
            Get
                Me.RaiseExceptionIfNecessary()
                ' Returns the same type as getKonsultationsdaten. Nothing here compares the
                ' returned konsultationsId entries with the ids that were requested.
                Return CType(Me.results(0), konsultationsdatenSuchergebnis)
            End Get
        End Property
    End Class
    
End Namespace
