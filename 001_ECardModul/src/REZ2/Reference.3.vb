' Defines the data and message types a SOAP client exchanges with a service, all in one shared XML
' namespace. Classes marked XmlType are XmlSerializer payloads: each keeps one private backing
' field per property, writes its child elements in the fixed Order on each property, and raises
' PropertyChanged from every setter through its own RaisePropertyChanged helper. Classes marked
' MessageContract are WCF request and response bodies with public fields, wrapped in an element
' named by WrapperName. Requests carry identifiers, flags and arrays to the service, and each
' response brings back either nothing or a base64-encoded byte array.
Namespace REZ2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class abgabeErfassungAenderung
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing field for the first child element, at Order 0; while it is Nothing,
        ''' XmlSerializer leaves the element out rather than writing an empty one.
        ''' </summary>
        Private abgabeInformationField As rezeptAbgabeInformationen
        
        ''' <summary>
        ''' The String fields start as Nothing, and a Nothing string is left out of the XML entirely
        ''' rather than written as an element.
        ''' </summary>
        Private kvtField As String
        
        ''' <summary>
        ''' A Boolean defaults to False and has no Nothing state, so on its own it cannot express
        ''' "not sent"; the Specified field below adds that state.
        ''' </summary>
        Private nacherfassungField As Boolean
        
        ''' <summary>
        ''' Follows the XmlSerializer convention for a member named with the Specified suffix: while
        ''' False, the nacherfassung element is omitted whatever its value, and when reading, the
        ''' serializer sets it to True only if the element was present.
        ''' </summary>
        Private nacherfassungFieldSpecified As Boolean
        
        Private patientenArtField As String
        
        Private rezIdField As String
        
        Private svnrField As String
        
        Private svnrAbgeleitetField As String
        
        ''' <summary>
        ''' Written as repeated verordnungsAbgaben elements directly under this type, with no
        ''' container element; a Nothing array writes nothing, and because IsNullable is set, a
        ''' Nothing entry inside the array becomes an element marked xsi:nil.
        ''' </summary>
        Private verordnungsAbgabenField() As verordnungsAbgabe
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabeInformation() As rezeptAbgabeInformationen
            Get
                Return Me.abgabeInformationField
            End Get
            Set
                Me.abgabeInformationField = value
                ' Each setter assigns first and then notifies, so handlers that read the property
                ' see the new value. The event fires even when the value is unchanged, because no
                ' comparison is made.
                Me.RaisePropertyChanged("abgabeInformation")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = value
                Me.RaisePropertyChanged("kvt")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property nacherfassung() As Boolean
            Get
                Return Me.nacherfassungField
            End Get
            Set
                ' Setting nacherfassung does not touch nacherfassungSpecified. To send, for
                ' example, True, a caller must also set nacherfassungSpecified to True; otherwise
                ' the element is dropped and the service never receives the value.
                Me.nacherfassungField = value
                Me.RaisePropertyChanged("nacherfassung")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nacherfassungSpecified() As Boolean
            Get
                Return Me.nacherfassungFieldSpecified
            End Get
            Set
                Me.nacherfassungFieldSpecified = value
                ' Raised under its own name, separate from the nacherfassung notification, so a
                ' listener that tracks whether the flag is sent must handle both names.
                Me.RaisePropertyChanged("nacherfassungSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property patientenArt() As String
            Get
                Return Me.patientenArtField
            End Get
            Set
                Me.patientenArtField = value
                Me.RaisePropertyChanged("patientenArt")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                ' rezId is written at Order 4. The Order values 0 to 7 in this type must stay
                ' unique, and every serialized member needs one, because XmlSerializer rejects a
                ' type where only some members specify Order.
                Me.rezIdField = value
                Me.RaisePropertyChanged("rezId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = value
                Me.RaisePropertyChanged("svnr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property svnrAbgeleitet() As String
            Get
                Return Me.svnrAbgeleitetField
            End Get
            Set
                Me.svnrAbgeleitetField = value
                Me.RaisePropertyChanged("svnrAbgeleitet")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("verordnungsAbgaben", IsNullable:=true, Order:=7)>  _
        Public Property verordnungsAbgaben() As verordnungsAbgabe()
            Get
                ' Returns the stored array reference, so writing into one of its elements changes
                ' this object without passing through the setter and without raising
                ' PropertyChanged; only assigning a whole new array notifies.
                Return Me.verordnungsAbgabenField
            End Get
            Set
                ' Stores the caller's array reference as is, so later changes the caller makes to
                ' that same array show up here.
                Me.verordnungsAbgabenField = value
                Me.RaisePropertyChanged("verordnungsAbgaben")
            End Set
        End Property
        
        ''' <summary>
        ''' As a VB event, this gets a hidden delegate field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads; handlers attach with AddHandler or through WithEvents.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter passes its property name as a literal string, so renaming a property without
        ''' updating that string would notify listeners under the old name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate into a local first, so the Nothing test and the call use the
            ' same snapshot; a handler removed on another thread between the two steps cannot make
            ' the call hit Nothing.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing, and the change simply goes unreported.
            If (Not (propertyChangedHandler) Is Nothing) Then
                ' Runs every subscribed handler synchronously on the setter's thread, in
                ' invocation-list order; an exception from a handler propagates out of the setter
                ' after the field has already been updated.
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class eRezeptAbgabeErgebnis
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' eRezeptAbgabeErgebnis pairs a structured element with a raw byte record at Orders 0 and
        ''' 1; the two are set independently, and neither setter checks the other.
        ''' </summary>
        Private eRezeptField As eRezeptAbgeber
        
        ''' <summary>
        ''' Bytes travel as base64Binary text; for example, the three bytes 1, 2, 3 are written as
        ''' AQID and read back as a three-element array. A Nothing array omits the element.
        ''' </summary>
        Private eRezeptDatensatzField() As Byte
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property eRezept() As eRezeptAbgeber
            Get
                Return Me.eRezeptField
            End Get
            Set
                Me.eRezeptField = value
                Me.RaisePropertyChanged("eRezept")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=1)>  _
        Public Property eRezeptDatensatz() As Byte()
            Get
                ' Hands out the same array instance that was stored, with no copy made, so edits
                ' to the returned bytes change this object without a notification.
                Return Me.eRezeptDatensatzField
            End Get
            Set
                Me.eRezeptDatensatzField = value
                Me.RaisePropertyChanged("eRezeptDatensatz")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same snapshot-then-invoke pattern as in abgabeErfassungAenderung; each payload class
            ' declares its own event and helper, with no shared base class.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="eRezeptAbgabeStornieren", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class eRezeptAbgabeStornierenRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public dialogId As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=1)>  _
        Public rezId As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=2)>  _
        Public gueltigCheck As Boolean
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=3),  _
         System.Xml.Serialization.XmlElementAttribute("gesamtabgabeIds", IsNullable:=true)>  _
        Public gesamtabgabeIds() As String
        
        '''<remarks/>
        Public Sub New()
            ' WCF uses the parameterless constructor when it builds the message object; the fields
            ' then keep their defaults: Nothing for the strings and the array, False for
            ' gueltigCheck.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal dialogId As String, ByVal rezId As String, ByVal gueltigCheck As Boolean, ByVal gesamtabgabeIds() As String)
            ' The convenience constructor copies each argument into the field of the same name;
            ' Me. picks the field over the parameter that shadows it.
            MyBase.New
            Me.dialogId = dialogId
            Me.rezId = rezId
            ' gueltigCheck is a plain Boolean with no Specified companion, so it is always put in
            ' the body, False included.
            Me.gueltigCheck = gueltigCheck
            ' Stores only the array reference. Each entry becomes one gesamtabgabeIds element at
            ' body position 3, after dialogId, rezId and gueltigCheck, and a Nothing entry becomes
            ' a nil element because IsNullable is set.
            Me.gesamtabgabeIds = gesamtabgabeIds
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="eRezeptAbgabeStornierenResponse", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class eRezeptAbgabeStornierenResponse
        
        '''<remarks/>
        Public Sub New()
            ' This response has no body members, so the reply is just the empty wrapper element,
            ' and a completed call returns no data through this object.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class eRezeptVerordner
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The largest payload here: twenty-five elements written at Orders 0 to 24, mixing
        ''' strings, Booleans, nested complex types, one base64 byte array and one repeated array.
        ''' </summary>
        Private absAbgleichAntragsIdField As String
        
        ''' <summary>
        ''' absAbgleichMoeglich, emedUebermittelbar and stornierbar are Booleans without Specified
        ''' flags, so each is always written, and when reading, a missing element leaves the value
        ''' at False, which looks the same as an explicit False.
        ''' </summary>
        Private absAbgleichMoeglichField As Boolean
        
        ''' <summary>
        ''' XML element names come from the property names exactly as written and are
        ''' case-sensitive, so the lowercase i in absAbgleichinformation must match the wire name;
        ''' renaming the property changes the element name.
        ''' </summary>
        Private absAbgleichinformationField As String
        
        ''' <summary>
        ''' Nested complex types like this one are written as child elements named after the
        ''' property; a Nothing reference omits the element.
        ''' </summary>
        Private anschriftPatientField As adressdaten
        
        Private ausstellerField As partnerdaten
        
        ''' <summary>
        ''' Dates such as ausstellungsdatum, gueltigBis, gueltigBisErstabgabe and storniertAm are
        ''' held as plain strings; this class neither parses nor validates them, and the text passes
        ''' through unchanged.
        ''' </summary>
        Private ausstellungsdatumField As String
        
        ''' <summary>
        ''' bandagistenabgabeMoeglich, ekvkAnspruch, storniert and suchtgift are strings too, so
        ''' they hold whatever text the service sends; none is converted to Boolean, unlike
        ''' stornierbar.
        ''' </summary>
        Private bandagistenabgabeMoeglichField As String
        
        Private ekvkAnspruchField As String
        
        Private ekvkPatientField As ekvkPatient
        
        Private emedIdField As String
        
        Private emedUebermittelbarField As Boolean
        
        Private fachgebietField As String
        
        Private fotoInformationField As String
        
        Private gueltigBisField As String
        
        Private gueltigBisErstabgabeField As String
        
        Private rezIdField As String
        
        ''' <summary>
        ''' The only binary member of this type, written as base64Binary text at Order 16 and
        ''' decoded back to bytes when read.
        ''' </summary>
        Private rezeptAusdruckField() As Byte
        
        Private rezeptartField As String
        
        Private stornierbarField As Boolean
        
        Private storniertField As String
        
        Private storniertAmField As String
        
        Private suchtgiftField As String
        
        Private svAnspruchField As svAnspruch
        
        Private svPatientField As svPatient
        
        ''' <summary>
        ''' Written as repeated verordnungen elements with no container element; because IsNullable
        ''' is set, a Nothing entry appears as xsi:nil, while a Nothing array emits nothing.
        ''' </summary>
        Private verordnungenField() As verordnung
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property absAbgleichAntragsId() As String
            Get
                Return Me.absAbgleichAntragsIdField
            End Get
            Set
                Me.absAbgleichAntragsIdField = value
                Me.RaisePropertyChanged("absAbgleichAntragsId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property absAbgleichMoeglich() As Boolean
            Get
                Return Me.absAbgleichMoeglichField
            End Get
            Set
                Me.absAbgleichMoeglichField = value
                Me.RaisePropertyChanged("absAbgleichMoeglich")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property absAbgleichinformation() As String
            Get
                Return Me.absAbgleichinformationField
            End Get
            Set
                Me.absAbgleichinformationField = value
                Me.RaisePropertyChanged("absAbgleichinformation")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property anschriftPatient() As adressdaten
            Get
                Return Me.anschriftPatientField
            End Get
            Set
                Me.anschriftPatientField = value
                Me.RaisePropertyChanged("anschriftPatient")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property aussteller() As partnerdaten
            Get
                Return Me.ausstellerField
            End Get
            Set
                Me.ausstellerField = value
                Me.RaisePropertyChanged("aussteller")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ausstellungsdatum() As String
            Get
                Return Me.ausstellungsdatumField
            End Get
            Set
                Me.ausstellungsdatumField = value
                Me.RaisePropertyChanged("ausstellungsdatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property bandagistenabgabeMoeglich() As String
            Get
                Return Me.bandagistenabgabeMoeglichField
            End Get
            Set
                Me.bandagistenabgabeMoeglichField = value
                Me.RaisePropertyChanged("bandagistenabgabeMoeglich")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property ekvkAnspruch() As String
            Get
                Return Me.ekvkAnspruchField
            End Get
            Set
                Me.ekvkAnspruchField = value
                Me.RaisePropertyChanged("ekvkAnspruch")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property ekvkPatient() As ekvkPatient
            Get
                Return Me.ekvkPatientField
            End Get
            Set
                Me.ekvkPatientField = value
                Me.RaisePropertyChanged("ekvkPatient")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property emedId() As String
            Get
                Return Me.emedIdField
            End Get
            Set
                Me.emedIdField = value
                Me.RaisePropertyChanged("emedId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property emedUebermittelbar() As Boolean
            Get
                Return Me.emedUebermittelbarField
            End Get
            Set
                Me.emedUebermittelbarField = value
                Me.RaisePropertyChanged("emedUebermittelbar")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property fachgebiet() As String
            Get
                Return Me.fachgebietField
            End Get
            Set
                Me.fachgebietField = value
                Me.RaisePropertyChanged("fachgebiet")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property fotoInformation() As String
            Get
                Return Me.fotoInformationField
            End Get
            Set
                Me.fotoInformationField = value
                Me.RaisePropertyChanged("fotoInformation")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property gueltigBis() As String
            Get
                Return Me.gueltigBisField
            End Get
            Set
                Me.gueltigBisField = value
                Me.RaisePropertyChanged("gueltigBis")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property gueltigBisErstabgabe() As String
            Get
                Return Me.gueltigBisErstabgabeField
            End Get
            Set
                Me.gueltigBisErstabgabeField = value
                Me.RaisePropertyChanged("gueltigBisErstabgabe")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                Me.rezIdField = value
                ' rezId sits at Order 15 here but at Order 4 in abgabeErfassungAenderung; Order is
                ' counted per type, so the same name can take different positions in different
                ' elements.
                Me.RaisePropertyChanged("rezId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=16)>  _
        Public Property rezeptAusdruck() As Byte()
            Get
                ' Returns the stored byte array itself; changing its bytes in place bypasses the
                ' setter and raises no notification.
                Return Me.rezeptAusdruckField
            End Get
            Set
                Me.rezeptAusdruckField = value
                Me.RaisePropertyChanged("rezeptAusdruck")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property rezeptart() As String
            Get
                Return Me.rezeptartField
            End Get
            Set
                Me.rezeptartField = value
                Me.RaisePropertyChanged("rezeptart")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property stornierbar() As Boolean
            Get
                Return Me.stornierbarField
            End Get
            Set
                Me.stornierbarField = value
                Me.RaisePropertyChanged("stornierbar")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property storniert() As String
            Get
                Return Me.storniertField
            End Get
            Set
                Me.storniertField = value
                Me.RaisePropertyChanged("storniert")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property storniertAm() As String
            Get
                Return Me.storniertAmField
            End Get
            Set
                Me.storniertAmField = value
                Me.RaisePropertyChanged("storniertAm")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property suchtgift() As String
            Get
                Return Me.suchtgiftField
            End Get
            Set
                Me.suchtgiftField = value
                Me.RaisePropertyChanged("suchtgift")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property svAnspruch() As svAnspruch
            Get
                Return Me.svAnspruchField
            End Get
            Set
                Me.svAnspruchField = value
                Me.RaisePropertyChanged("svAnspruch")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property svPatient() As svPatient
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = value
                Me.RaisePropertyChanged("svPatient")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("verordnungen", IsNullable:=true, Order:=24)>  _
        Public Property verordnungen() As verordnung()
            Get
                Return Me.verordnungenField
            End Get
            Set
                Me.verordnungenField = value
                Me.RaisePropertyChanged("verordnungen")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter in this class goes through here with its own property name, so data-binding
        ''' listeners can refresh only the property whose name matches.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="eRezeptEMedikationKoppelnEntkoppeln", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class eRezeptEMedikationKoppelnEntkoppelnRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public dialogId As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=1)>  _
        Public rezId As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=2)>  _
        Public emedId As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=3)>  _
        Public entkoppeln As Boolean
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=4)>  _
        Public a5Druck As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' WCF needs this to create an empty instance before filling the fields from the
            ' message; both Booleans then default to False.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal dialogId As String, ByVal rezId As String, ByVal emedId As String, ByVal entkoppeln As Boolean, ByVal a5Druck As Boolean)
            ' Assigns the five arguments in body order 0 to 4. entkoppeln and a5Druck are plain
            ' Booleans, so they are always sent, even when False.
            MyBase.New
            Me.dialogId = dialogId
            Me.rezId = rezId
            Me.emedId = emedId
            Me.entkoppeln = entkoppeln
            Me.a5Druck = a5Druck
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="eRezeptEMedikationKoppelnEntkoppelnResponse", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class eRezeptEMedikationKoppelnEntkoppelnResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public [return]() As Byte
        
        '''<remarks/>
        Public Sub New()
            ' Leaves [return] as Nothing, so this response carries no decoded bytes until WCF or a
            ' caller sets the field.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return]() As Byte)
            MyBase.New
            ' [return] is bracketed because Return is a VB keyword; the brackets make it an
            ' ordinary identifier, and the body element is still named return and carries base64
            ' text.
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="eRezeptIdsErstellen", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class eRezeptIdsErstellenRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public dialogId As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=1)>  _
        Public anzahl As String
        
        '''<remarks/>
        Public Sub New()
            ' Leaves dialogId and anzahl as Nothing, so WCF can fill them from the message.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal dialogId As String, ByVal anzahl As String)
            MyBase.New
            Me.dialogId = dialogId
            ' anzahl is a String, so a count such as 3 must be passed as the text "3"; this class
            ' does no conversion or range check, and the string is sent exactly as given.
            Me.anzahl = anzahl
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="eRezeptIdsErstellenResponse", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class eRezeptIdsErstellenResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public [return]() As Byte
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return]() As Byte)
            MyBase.New
            ' Holds the bytes decoded from the base64 return element; this class does not
            ' interpret them, and their layout is decided outside it.
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class abgleichdaten
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' abgleichdaten carries two strings in fixed order, absAntragsId at Order 0 before rezId
        ''' at Order 1. Neither member is a Boolean, so no Specified flag is needed.
        ''' </summary>
        Private absAntragsIdField As String
        
        Private rezIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property absAntragsId() As String
            Get
                Return Me.absAntragsIdField
            End Get
            Set
                Me.absAntragsIdField = value
                ' Notifies under the literal name absAntragsId, which must match the property name
                ' for binding listeners to react.
                Me.RaisePropertyChanged("absAntragsId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                Me.rezIdField = value
                Me.RaisePropertyChanged("rezId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' No subscribers means nothing is raised, exactly as in the other payload classes.
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class patientERezeptInformationen
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written as repeated referenzen elements at Order 0, before svPatient. An empty array and
        ''' a Nothing array both produce no referenzen elements on output.
        ''' </summary>
        Private referenzenField() As eRezeptReferenz
        
        Private svPatientField As svPatient
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("referenzen", IsNullable:=true, Order:=0)>  _
        Public Property referenzen() As eRezeptReferenz()
            Get
                Return Me.referenzenField
            End Get
            Set
                Me.referenzenField = value
                ' Replacing the array raises the notification, but editing its entries in place
                ' does not, because the getter returns the stored reference.
                Me.RaisePropertyChanged("referenzen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property svPatient() As svPatient
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = value
                Me.RaisePropertyChanged("svPatient")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local copy keeps the Nothing check and the invocation on one delegate instance,
            ' as in every other payload class in this namespace.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
