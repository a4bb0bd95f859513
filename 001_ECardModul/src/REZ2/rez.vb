' Defines classes that XmlSerializer maps to types in one SOAP namespace, so messages in that
' namespace can be read into objects and written back in a fixed element order. Each class keeps
' private backing fields behind public properties. Every setter stores the value and then raises
' PropertyChanged with that property's name, so bound views see each assignment. The classes nest:
' verordnungAbgeber holds an array of abgabe, each abgabe holds an array of verordnungsAbgabe, and
' svAnspruch holds one svPatient. No class parses, validates or converts anything, so dates,
' counts and codes stay as the text found in the XML.
Option Strict On
Option Explicit On


Namespace REZ2
    
    ''' <summary>
    ''' XmlType binds this class to the schema type of the same name in the SOAP namespace, so
    ''' renaming the class changes the type name that is written and expected. Serializable allows
    ''' formatter serialization, and DebuggerStepThrough makes the debugger step over these members.
    ''' The same attribute set sits on every class below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class verordnungsAbgabe
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All ten fields are String and stay Nothing until a setter or the serializer fills them.
        ''' abgabedatum, abgabeZeit and erfasstAm keep whatever date or time text the message
        ''' carried, so callers must parse them themselves.
        ''' </summary>
        Private abgabeIdField As String
        
        Private abgabeZeitField As String
        
        Private abgabedatumField As String
        
        Private abgabestatusField As String
        
        Private abgegebenePackungenField As String
        
        Private begruendungKorrekturField As String
        
        Private erfasstAmField As String
        
        Private expedierenderField As String
        
        Private gesamtabgabeIdField As String
        
        Private verordnungsIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabeId() As String
            Get
                ' No element name is given, so the element name is the property name. Order fixes
                ' the sequence, from 0 to 9 here, in which XmlSerializer writes and expects the
                ' elements. Once one member of a class has an Order, every serialized member needs
                ' one, or creating the serializer fails. A new property therefore needs the next
                ' free number.
                Return Me.abgabeIdField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads the
                ' property sees the new value. The event fires on every assignment, even when the
                ' new value equals the old one.
                Me.abgabeIdField = value
                ' The literal must match the property name exactly. If the property is renamed and
                ' the string is not, bindings keep listening to a name that is never raised and go
                ' stale.
                Me.RaisePropertyChanged("abgabeId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property abgabeZeit() As String
            Get
                Return Me.abgabeZeitField
            End Get
            Set
                Me.abgabeZeitField = value
                Me.RaisePropertyChanged("abgabeZeit")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property abgabedatum() As String
            Get
                Return Me.abgabedatumField
            End Get
            Set
                Me.abgabedatumField = value
                Me.RaisePropertyChanged("abgabedatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property abgabestatus() As String
            Get
                Return Me.abgabestatusField
            End Get
            Set
                Me.abgabestatusField = value
                Me.RaisePropertyChanged("abgabestatus")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property abgegebenePackungen() As String
            Get
                ' Element absent from the incoming XML means this returns Nothing, not an empty
                ' string, so guard before calling string members on it.
                Return Me.abgegebenePackungenField
            End Get
            Set
                ' The count is text, so it compares as text. For example, "10" sorts before "9" as
                ' a string, so convert it with Integer.TryParse before comparing numbers.
                Me.abgegebenePackungenField = value
                Me.RaisePropertyChanged("abgegebenePackungen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property begruendungKorrektur() As String
            Get
                Return Me.begruendungKorrekturField
            End Get
            Set
                Me.begruendungKorrekturField = value
                Me.RaisePropertyChanged("begruendungKorrektur")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property erfasstAm() As String
            Get
                Return Me.erfasstAmField
            End Get
            Set
                Me.erfasstAmField = value
                Me.RaisePropertyChanged("erfasstAm")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property expedierender() As String
            Get
                Return Me.expedierenderField
            End Get
            Set
                Me.expedierenderField = value
                Me.RaisePropertyChanged("expedierender")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property gesamtabgabeId() As String
            Get
                Return Me.gesamtabgabeIdField
            End Get
            Set
                Me.gesamtabgabeIdField = value
                Me.RaisePropertyChanged("gesamtabgabeId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property verordnungsId() As String
            Get
                ' verordnungsId and gesamtabgabeId are plain identifier text with no format check.
                ' Comparing them with = uses binary, case-sensitive comparison because no Option
                ' Compare is set.
                Return Me.verordnungsIdField
            End Get
            Set
                Me.verordnungsIdField = value
                Me.RaisePropertyChanged("verordnungsId")
            End Set
        End Property
        
        ''' <summary>
        ''' Implements ties this event to INotifyPropertyChanged. RaiseEvent does nothing when no
        ''' handler is attached, so the raiser needs no null check.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own properties. It never
        ''' compares old and new values, so each call produces one event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each call sends Me as the sender and a new PropertyChangedEventArgs carrying only
            ' the name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class abgabe
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each Boolean here has a ...Specified companion. XmlSerializer writes abgabeAenderbar
        ''' only when abgabeAenderbarSpecified is True. On reading, it sets the flag to True when
        ''' the element is present. For example, a new abgabe with abgabeAenderbar = True but the
        ''' flag left False serializes with no abgabeAenderbar element at all.
        ''' </summary>
        Private abgabeAenderbarField As Boolean
        
        ''' <summary>
        ''' Defaults to False. To send a value, set both the Boolean and this flag. When reading, a
        ''' False flag tells an absent element apart from a present element whose value is False.
        ''' </summary>
        Private abgabeAenderbarFieldSpecified As Boolean
        
        Private abgabeStornierbarField As Boolean
        
        Private abgabeStornierbarFieldSpecified As Boolean
        
        ''' <summary>
        ''' Starts as Nothing. The serializer fills it from repeated abgabeschritte elements.
        ''' </summary>
        Private abgabeschritteField() As verordnungsAbgabe
        
        Private selbstabgabeField As Boolean
        
        Private selbstabgabeFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabeAenderbar() As Boolean
            Get
                Return Me.abgabeAenderbarField
            End Get
            Set
                Me.abgabeAenderbarField = value
                Me.RaisePropertyChanged("abgabeAenderbar")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property abgabeAenderbarSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML. It only controls whether
                ' abgabeAenderbar is written.
                Return Me.abgabeAenderbarFieldSpecified
            End Get
            Set
                ' The flag raises its own notification under the ...Specified name. Setting both
                ' the value and the flag therefore produces two PropertyChanged events.
                Me.abgabeAenderbarFieldSpecified = value
                Me.RaisePropertyChanged("abgabeAenderbarSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property abgabeStornierbar() As Boolean
            Get
                Return Me.abgabeStornierbarField
            End Get
            Set
                Me.abgabeStornierbarField = value
                Me.RaisePropertyChanged("abgabeStornierbar")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property abgabeStornierbarSpecified() As Boolean
            Get
                ' Works like abgabeAenderbarSpecified, but steers the abgabeStornierbar element
                ' instead.
                Return Me.abgabeStornierbarFieldSpecified
            End Get
            Set
                Me.abgabeStornierbarFieldSpecified = value
                Me.RaisePropertyChanged("abgabeStornierbarSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("abgabeschritte", IsNullable:=true, Order:=2)>  _
        Public Property abgabeschritte() As verordnungsAbgabe()
            Get
                ' The array is flattened: each item becomes its own abgabeschritte element
                ' directly inside abgabe, with no wrapper element. IsNullable makes a Nothing item
                ' appear as an empty element marked xsi:nil. A Nothing array writes no elements.
                ' Check for Nothing before iterating.
                Return Me.abgabeschritteField
            End Get
            Set
                ' Only the array reference is stored. Writing abgabeschritte(0) = x goes through
                ' the getter, not this setter, so no event fires; assign a whole new array to
                ' notify listeners.
                Me.abgabeschritteField = value
                Me.RaisePropertyChanged("abgabeschritte")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property selbstabgabe() As Boolean
            Get
                Return Me.selbstabgabeField
            End Get
            Set
                ' Like the other two Booleans, selbstabgabe is written only while
                ' selbstabgabeSpecified is True.
                Me.selbstabgabeField = value
                Me.RaisePropertyChanged("selbstabgabe")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property selbstabgabeSpecified() As Boolean
            Get
                Return Me.selbstabgabeFieldSpecified
            End Get
            Set
                Me.selbstabgabeFieldSpecified = value
                Me.RaisePropertyChanged("selbstabgabeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser; there is no shared base. A change to how
        ''' notification works must be repeated in every class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class verordnungAbgeber
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Uses the same flattened, nil-capable array mapping as abgabeschritte. Reaching a
        ''' verordnungsAbgabe takes two levels, abgaben(i).abgabeschritte(j), and the array at
        ''' either level may be Nothing.
        ''' </summary>
        Private abgabenField() As abgabe
        
        ''' <summary>
        ''' String members need no Specified companion: a Nothing string is simply left out when
        ''' writing, and an absent element leaves it Nothing when reading.
        ''' </summary>
        Private statusField As String
        
        ''' <summary>
        ''' Holds one nested object that serializes as a child element in third position. A Nothing
        ''' reference omits the element.
        ''' </summary>
        Private verordnungField As verordnung
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("abgaben", IsNullable:=true, Order:=0)>  _
        Public Property abgaben() As abgabe()
            Get
                Return Me.abgabenField
            End Get
            Set
                ' A handler receives only the name "abgaben". It cannot tell which items changed,
                ' so it must re-read the whole array.
                Me.abgabenField = value
                Me.RaisePropertyChanged("abgaben")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property verordnung() As verordnung
            Get
                Return Me.verordnungField
            End Get
            Set
                Me.verordnungField = value
                Me.RaisePropertyChanged("verordnung")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class svPatient
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All eleven fields are String. The druck-prefixed name and title fields and the
        ''' unprefixed ones are stored independently, and no code links them. Setting vorname leaves
        ''' druckVorname untouched, so each must be filled separately.
        ''' </summary>
        Private druckTitelHintenField As String
        
        Private druckTitelVorneField As String
        
        Private druckVornameField As String
        
        Private druckZunameField As String
        
        Private geburtsdatumField As String
        
        Private geschlechtField As String
        
        Private svnrField As String
        
        Private titelHintenField As String
        
        Private titelVorneField As String
        
        Private vornameField As String
        
        Private zunameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property druckTitelHinten() As String
            Get
                Return Me.druckTitelHintenField
            End Get
            Set
                Me.druckTitelHintenField = value
                Me.RaisePropertyChanged("druckTitelHinten")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property druckTitelVorne() As String
            Get
                Return Me.druckTitelVorneField
            End Get
            Set
                Me.druckTitelVorneField = value
                Me.RaisePropertyChanged("druckTitelVorne")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property druckVorname() As String
            Get
                Return Me.druckVornameField
            End Get
            Set
                Me.druckVornameField = value
                Me.RaisePropertyChanged("druckVorname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property druckZuname() As String
            Get
                Return Me.druckZunameField
            End Get
            Set
                Me.druckZunameField = value
                Me.RaisePropertyChanged("druckZuname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property geburtsdatum() As String
            Get
                ' The date stays in the text form the message used, with no parsing here.
                Return Me.geburtsdatumField
            End Get
            Set
                Me.geburtsdatumField = value
                Me.RaisePropertyChanged("geburtsdatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property geschlecht() As String
            Get
                Return Me.geschlechtField
            End Get
            Set
                Me.geschlechtField = value
                Me.RaisePropertyChanged("geschlecht")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property svnr() As String
            Get
                ' Kept as String, so leading zeros and any separators survive a round trip
                ' unchanged.
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = value
                Me.RaisePropertyChanged("svnr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property titelHinten() As String
            Get
                Return Me.titelHintenField
            End Get
            Set
                Me.titelHintenField = value
                Me.RaisePropertyChanged("titelHinten")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property titelVorne() As String
            Get
                Return Me.titelVorneField
            End Get
            Set
                Me.titelVorneField = value
                Me.RaisePropertyChanged("titelVorne")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property vorname() As String
            Get
                Return Me.vornameField
            End Get
            Set
                Me.vornameField = value
                Me.RaisePropertyChanged("vorname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property zuname() As String
            Get
                Return Me.zunameField
            End Get
            Set
                Me.zunameField = value
                ' Like every setter, raising only follows a completed assignment, so a handler can
                ' never observe the old value through the property.
                Me.RaisePropertyChanged("zuname")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class svAnspruch
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' These Booleans have no Specified companion, so XmlSerializer always writes them,
        ''' including False. An absent element on reading leaves False. A receiver cannot tell "not
        ''' sent" from "false" for these fields.
        ''' </summary>
        Private anspruchsartField As String
        
        Private kostenanteilsbefreitField As Boolean
        
        Private kvtField As String
        
        Private kvtUebersteuertField As Boolean
        
        Private rezeptgebuehrenbefreitField As Boolean
        
        Private versichertenDatenField As svPatient
        
        Private versicherungsartField As String
        
        Private versicherungskategorieField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property anspruchsart() As String
            Get
                Return Me.anspruchsartField
            End Get
            Set
                Me.anspruchsartField = value
                Me.RaisePropertyChanged("anspruchsart")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property kostenanteilsbefreit() As Boolean
            Get
                Return Me.kostenanteilsbefreitField
            End Get
            Set
                Me.kostenanteilsbefreitField = value
                Me.RaisePropertyChanged("kostenanteilsbefreit")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property kvt() As String
            Get
                ' kvt is passed through as text with no lookup or check.
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = value
                Me.RaisePropertyChanged("kvt")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property kvtUebersteuert() As Boolean
            Get
                Return Me.kvtUebersteuertField
            End Get
            Set
                Me.kvtUebersteuertField = value
                Me.RaisePropertyChanged("kvtUebersteuert")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property rezeptgebuehrenbefreit() As Boolean
            Get
                Return Me.rezeptgebuehrenbefreitField
            End Get
            Set
                Me.rezeptgebuehrenbefreitField = value
                Me.RaisePropertyChanged("rezeptgebuehrenbefreit")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property versichertenDaten() As svPatient
            Get
                ' Returns the nested svPatient by reference. Changes made inside it raise
                ' svPatient's own PropertyChanged, not this class's event, so listeners that need
                ' both must subscribe to both objects.
                Return Me.versichertenDatenField
            End Get
            Set
                ' Notifies only when the svPatient reference is replaced, not when its contents
                ' change.
                Me.versichertenDatenField = value
                Me.RaisePropertyChanged("versichertenDaten")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property versicherungsart() As String
            Get
                Return Me.versicherungsartField
            End Get
            Set
                Me.versicherungsartField = value
                Me.RaisePropertyChanged("versicherungsart")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property versicherungskategorie() As String
            Get
                Return Me.versicherungskategorieField
            End Get
            Set
                Me.versicherungskategorieField = value
                Me.RaisePropertyChanged("versicherungskategorie")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class rezeptAbgabeInformationen
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All six fields are String. abgabedatum and ausstellungsdatum keep their message text,
        ''' and anzahlRezeptgebuehr is a count stored as text. For example, "2" must be converted
        ''' before any arithmetic.
        ''' </summary>
        Private abgabedatumField As String
        
        Private anzahlRezeptgebuehrField As String
        
        Private ausstellungsdatumField As String
        
        Private hinweisAbrechnungField As String
        
        Private statusField As String
        
        Private zusatzinformationField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabedatum() As String
            Get
                Return Me.abgabedatumField
            End Get
            Set
                Me.abgabedatumField = value
                Me.RaisePropertyChanged("abgabedatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property anzahlRezeptgebuehr() As String
            Get
                Return Me.anzahlRezeptgebuehrField
            End Get
            Set
                Me.anzahlRezeptgebuehrField = value
                Me.RaisePropertyChanged("anzahlRezeptgebuehr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property hinweisAbrechnung() As String
            Get
                Return Me.hinweisAbrechnungField
            End Get
            Set
                Me.hinweisAbrechnungField = value
                Me.RaisePropertyChanged("hinweisAbrechnung")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property status() As String
            Get
                ' The property name status also appears on verordnungAbgeber. The two are
                ' unrelated members of different classes and notify their own listeners.
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property zusatzinformation() As String
            Get
                Return Me.zusatzinformationField
            End Get
            Set
                Me.zusatzinformationField = value
                Me.RaisePropertyChanged("zusatzinformation")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class ekvkPatient
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Shares geburtsdatum, geschlecht, vorname and zuname with svPatient, but the classes are
        ''' unrelated. Copying between them has to go member by member. The element order also
        ''' differs: geburtsdatum is Order 0 here but 4 in svPatient.
        ''' </summary>
        Private geburtsdatumField As String
        
        Private geschlechtField As String
        
        ''' <summary>
        ''' karteKennnummer, karteninhaberKennnummer and traegerKennnummer are held as plain text,
        ''' so any leading zeros are preserved.
        ''' </summary>
        Private karteKennnummerField As String
        
        Private karteninhaberKennnummerField As String
        
        Private staatField As String
        
        Private traegerKennnummerField As String
        
        Private vornameField As String
        
        Private zunameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property geburtsdatum() As String
            Get
                Return Me.geburtsdatumField
            End Get
            Set
                Me.geburtsdatumField = value
                Me.RaisePropertyChanged("geburtsdatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property geschlecht() As String
            Get
                Return Me.geschlechtField
            End Get
            Set
                Me.geschlechtField = value
                Me.RaisePropertyChanged("geschlecht")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property karteKennnummer() As String
            Get
                Return Me.karteKennnummerField
            End Get
            Set
                Me.karteKennnummerField = value
                Me.RaisePropertyChanged("karteKennnummer")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property karteninhaberKennnummer() As String
            Get
                Return Me.karteninhaberKennnummerField
            End Get
            Set
                Me.karteninhaberKennnummerField = value
                Me.RaisePropertyChanged("karteninhaberKennnummer")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property staat() As String
            Get
                ' staat is stored as given, with no code list applied.
                Return Me.staatField
            End Get
            Set
                Me.staatField = value
                Me.RaisePropertyChanged("staat")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property traegerKennnummer() As String
            Get
                Return Me.traegerKennnummerField
            End Get
            Set
                Me.traegerKennnummerField = value
                Me.RaisePropertyChanged("traegerKennnummer")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property vorname() As String
            Get
                Return Me.vornameField
            End Get
            Set
                Me.vornameField = value
                Me.RaisePropertyChanged("vorname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property zuname() As String
            Get
                Return Me.zunameField
            End Get
            Set
                Me.zunameField = value
                Me.RaisePropertyChanged("zuname")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared again here rather than inherited, matching the pattern in every class above.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new args object per call, so each handler sees only the name passed in.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
