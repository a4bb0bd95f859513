' Holds the data objects that XmlSerializer turns into XML elements and back. The outermost object
' is verordnung: its einnahmeregel property holds a dosierung. dosierung can carry einzeldosierung
' arrays, a tagesdosierung, an einzeldosierungTage and a tagesdosierungTage. Each einzeldosierung
' or tagesdosierung pairs one dosis with one code. Every property setter first stores the value in
' its backing field and then raises PropertyChanged with the property's own name. The Order values
' on the attributes fix the sequence of child elements, and nothing here validates or converts the
' stored text.
Namespace REZ2

    ''' <summary>
    ''' XmlTypeAttribute puts this type's elements in the same XML namespace as every other class
    ''' below. Changing it on one class alone would make that class's child elements come out in a
    ''' different namespace from the rest of the tree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class dosis
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' menge is held as plain text and is never parsed as a number. A value such as "0.5" or
        ''' "0,5" is stored and serialized exactly as given, with no culture conversion.
        ''' </summary>
        Private mengeField As String

        Private mengenartField As String

        ''' <summary>
        ''' Once Order is set on one serialized member, XmlSerializer requires it on every public
        ''' serialized member of the type. If one is missing, the serializer throws when it is
        ''' constructed. Here menge is always written before mengenart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property menge() As String
            Get
                Return Me.mengeField
            End Get
            Set
                Me.mengeField = value
                ' The event fires after the field is assigned, so a handler that reads menge sees
                ' the new value. There is no equality check: assigning "1" twice raises two
                ' notifications.
                Me.RaisePropertyChanged("menge")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property mengenart() As String
            Get
                Return Me.mengenartField
            End Get
            Set
                Me.mengenartField = value
                Me.RaisePropertyChanged("mengenart")
            End Set
        End Property

        ''' <summary>
        ''' This is the single notification point for the class. Any listener gets the sender and
        ''' the property name, not the old or new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters work on objects that
        ''' have no subscribers. Because the method is Protected, a derived class can raise
        ''' notifications for its own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class einzeldosierungTage
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This field backs the array of day entries. It starts as Nothing until a caller or the
        ''' deserializer assigns an array.
        ''' </summary>
        Private einnahmeTageField() As String

        Private einzeldosierungenField() As einzeldosierung

        ''' <summary>
        ''' With XmlElementAttribute on an array there is no wrapper element: each entry becomes a
        ''' sibling einnahmeTage element. IsNullable:=true makes a Nothing entry come out as an
        ''' element marked xsi:nil. For example, {"1", Nothing} gives two elements, the second
        ''' marked nil, while a Nothing array gives no elements at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("einnahmeTage", IsNullable:=true, Order:=0)>  _
        Public Property einnahmeTage() As String()
            Get
                ' The getter hands back the stored array itself. Replacing an element inside it
                ' does not raise PropertyChanged; only assigning a new array does.
                Return Me.einnahmeTageField
            End Get
            Set
                Me.einnahmeTageField = value
                Me.RaisePropertyChanged("einnahmeTage")
            End Set
        End Property

        ''' <summary>
        ''' Order 1 places every einzeldosierungen element after all einnahmeTage elements. A reader
        ''' of this XML therefore gets the day entries first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("einzeldosierungen", IsNullable:=true, Order:=1)>  _
        Public Property einzeldosierungen() As einzeldosierung()
            Get
                Return Me.einzeldosierungenField
            End Get
            Set
                Me.einzeldosierungenField = value
                Me.RaisePropertyChanged("einzeldosierungen")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class einzeldosierung
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This holds a nested dosis object. Setting its menge or mengenart raises PropertyChanged
        ''' on that dosis, not on this einzeldosierung. Listeners here only hear about a whole dosis
        ''' being replaced.
        ''' </summary>
        Private dosisField As dosis

        ''' <summary>
        ''' einnahmezeitpunkt reuses the generic code type, the same one used for frequenz in
        ''' tagesdosierung. Both are therefore serialized with the same three child elements.
        ''' </summary>
        Private einnahmezeitpunktField As code

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property dosis() As dosis
            Get
                Return Me.dosisField
            End Get
            Set
                Me.dosisField = value
                Me.RaisePropertyChanged("dosis")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property einnahmezeitpunkt() As code
            Get
                Return Me.einnahmezeitpunktField
            End Get
            Set
                Me.einnahmezeitpunktField = value
                Me.RaisePropertyChanged("einnahmezeitpunkt")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class code
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The backing field is named code1, matching the property, because the class itself is
        ''' already called code.
        ''' </summary>
        Private code1Field As String

        Private codesystemField As String

        Private displaynameField As String

        ''' <summary>
        ''' The VB property is code1, but the XML element name is "code". Renaming the property
        ''' leaves the XML unchanged, while editing the attribute's name changes the wire format.
        ''' The notification below uses "code1", so bindings must use the VB name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("code", Order:=0)>  _
        Public Property code1() As String
            Get
                Return Me.code1Field
            End Get
            Set
                Me.code1Field = value
                Me.RaisePropertyChanged("code1")
            End Set
        End Property

        ''' <summary>
        ''' Order 1 and 2 on codesystem and displayname make the element sequence code, codesystem,
        ''' displayname.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property codesystem() As String
            Get
                Return Me.codesystemField
            End Get
            Set
                Me.codesystemField = value
                Me.RaisePropertyChanged("codesystem")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property displayname() As String
            Get
                Return Me.displaynameField
            End Get
            Set
                Me.displaynameField = value
                Me.RaisePropertyChanged("displayname")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class tagesdosierung
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' tagesdosierung has the same shape as einzeldosierung: a dosis first, then a code. Only
        ''' the name of the second element differs.
        ''' </summary>
        Private dosisField As dosis

        Private frequenzField As code

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property dosis() As dosis
            Get
                Return Me.dosisField
            End Get
            Set
                Me.dosisField = value
                Me.RaisePropertyChanged("dosis")
            End Set
        End Property

        ''' <summary>
        ''' frequenz is written after dosis (Order 1). Like every nested object here, a Nothing
        ''' value is left out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property frequenz() As code
            Get
                Return Me.frequenzField
            End Get
            Set
                Me.frequenzField = value
                Me.RaisePropertyChanged("frequenz")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class dosierung
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This backing array starts as Nothing. Nothing in this class requires it, or any of the
        ''' other three dosing members, to be set, and none of them excludes another.
        ''' </summary>
        Private einzelDosierungenField() As einzeldosierung

        Private tagesDosierungField As tagesdosierung

        Private tagweiseEinzeldosierungField As einzeldosierungTage

        Private tagweiseTagesDosierungField As tagesdosierungTage

        ''' <summary>
        ''' The element name "einzelDosierungen", with a capital D, differs from "einzeldosierungen"
        ''' in einzeldosierungTage. XML names are case-sensitive, so these are two distinct elements
        ''' even though both hold einzeldosierung items.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("einzelDosierungen", IsNullable:=true, Order:=0)>  _
        Public Property einzelDosierungen() As einzeldosierung()
            Get
                Return Me.einzelDosierungenField
            End Get
            Set
                Me.einzelDosierungenField = value
                Me.RaisePropertyChanged("einzelDosierungen")
            End Set
        End Property

        ''' <summary>
        ''' A single tagesdosierung follows the einzelDosierungen elements (Order 1). When this is
        ''' Nothing, no element is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property tagesDosierung() As tagesdosierung
            Get
                Return Me.tagesDosierungField
            End Get
            Set
                Me.tagesDosierungField = value
                Me.RaisePropertyChanged("tagesDosierung")
            End Set
        End Property

        ''' <summary>
        ''' This holds the day-based variant with single doses. It is written third, after
        ''' tagesDosierung.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property tagweiseEinzeldosierung() As einzeldosierungTage
            Get
                Return Me.tagweiseEinzeldosierungField
            End Get
            Set
                Me.tagweiseEinzeldosierungField = value
                Me.RaisePropertyChanged("tagweiseEinzeldosierung")
            End Set
        End Property

        ''' <summary>
        ''' This holds the day-based variant with daily doses, and it is written last. Its type,
        ''' tagesdosierungTage, is used here by name only.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property tagweiseTagesDosierung() As tagesdosierungTage
            Get
                Return Me.tagweiseTagesDosierungField
            End Get
            Set
                Me.tagweiseTagesDosierungField = value
                Me.RaisePropertyChanged("tagweiseTagesDosierung")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The property name strings passed here are literals. Renaming a property in this class
        ''' means editing the matching string in its setter as well.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class verordnung
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' All of these fields are strings except einnahmeregel (a dosierung) and
        ''' weitereMedizinischeDaten (an array). Flags, counts and identifiers are therefore carried
        ''' as text, without parsing.
        ''' </summary>
        Private abgabeartField As String

        Private absAnfrageField As String

        Private absAnfrageIdField As String

        Private absBegruendungAnfrageField As String

        Private absLzbAbbuchungField As String

        Private alternativeEinnahmeField As String

        Private anmerkungenField As String

        Private auseinzelungTagesbedarfField As String

        Private begruendungKeineBewilligungField As String

        Private diagnoseField As String

        Private einnahmeregelField As dosierung

        Private handelsnameField As String

        Private heilmittelartField As String

        Private langezeitverordnungsdauerField As String

        Private magistraleZubereitungField As String

        Private mirField As String

        Private notfallskennzeichenField As String

        Private notwendigePsychotropeField As String

        Private packungsanzahlField As String

        Private packungseinheitField As String

        Private packungsgroesseField As String

        Private pznField As String

        Private sonstigesMittelField As String

        Private unfallField As String

        Private verordnungsIdField As String

        Private weitereMedizinischeDatenField() As medizinischeDatenerweiterung

        Private zusaetzlicheAbgabenField As String

        ''' <summary>
        ''' The Order values 0 to 26 follow the alphabetical order of the property names. Inserting
        ''' a new member means giving it an Order and shifting every later value. For example,
        ''' adding one between pzn (21) and sonstigesMittel (22) pushes sonstigesMittel to 23 and
        ''' zusaetzlicheAbgaben to 27.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabeart() As String
            Get
                Return Me.abgabeartField
            End Get
            Set
                Me.abgabeartField = value
                Me.RaisePropertyChanged("abgabeart")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property absAnfrage() As String
            Get
                Return Me.absAnfrageField
            End Get
            Set
                Me.absAnfrageField = value
                Me.RaisePropertyChanged("absAnfrage")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property absAnfrageId() As String
            Get
                Return Me.absAnfrageIdField
            End Get
            Set
                Me.absAnfrageIdField = value
                Me.RaisePropertyChanged("absAnfrageId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property absBegruendungAnfrage() As String
            Get
                Return Me.absBegruendungAnfrageField
            End Get
            Set
                Me.absBegruendungAnfrageField = value
                Me.RaisePropertyChanged("absBegruendungAnfrage")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property absLzbAbbuchung() As String
            Get
                Return Me.absLzbAbbuchungField
            End Get
            Set
                Me.absLzbAbbuchungField = value
                Me.RaisePropertyChanged("absLzbAbbuchung")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property alternativeEinnahme() As String
            Get
                Return Me.alternativeEinnahmeField
            End Get
            Set
                Me.alternativeEinnahmeField = value
                Me.RaisePropertyChanged("alternativeEinnahme")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property anmerkungen() As String
            Get
                Return Me.anmerkungenField
            End Get
            Set
                Me.anmerkungenField = value
                Me.RaisePropertyChanged("anmerkungen")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property auseinzelungTagesbedarf() As String
            Get
                Return Me.auseinzelungTagesbedarfField
            End Get
            Set
                Me.auseinzelungTagesbedarfField = value
                Me.RaisePropertyChanged("auseinzelungTagesbedarf")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property begruendungKeineBewilligung() As String
            Get
                Return Me.begruendungKeineBewilligungField
            End Get
            Set
                Me.begruendungKeineBewilligungField = value
                Me.RaisePropertyChanged("begruendungKeineBewilligung")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property diagnose() As String
            Get
                Return Me.diagnoseField
            End Get
            Set
                Me.diagnoseField = value
                Me.RaisePropertyChanged("diagnose")
            End Set
        End Property

        ''' <summary>
        ''' einnahmeregel is the only nested data object in the sequence, written at position 10.
        ''' Its whole dosierung tree is serialized inline between diagnose and handelsname.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property einnahmeregel() As dosierung
            Get
                Return Me.einnahmeregelField
            End Get
            Set
                Me.einnahmeregelField = value
                Me.RaisePropertyChanged("einnahmeregel")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property handelsname() As String
            Get
                Return Me.handelsnameField
            End Get
            Set
                Me.handelsnameField = value
                Me.RaisePropertyChanged("handelsname")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property heilmittelart() As String
            Get
                Return Me.heilmittelartField
            End Get
            Set
                Me.heilmittelartField = value
                Me.RaisePropertyChanged("heilmittelart")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property langezeitverordnungsdauer() As String
            Get
                Return Me.langezeitverordnungsdauerField
            End Get
            Set
                Me.langezeitverordnungsdauerField = value
                Me.RaisePropertyChanged("langezeitverordnungsdauer")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property magistraleZubereitung() As String
            Get
                Return Me.magistraleZubereitungField
            End Get
            Set
                Me.magistraleZubereitungField = value
                Me.RaisePropertyChanged("magistraleZubereitung")
            End Set
        End Property

        ''' <summary>
        ''' mir is just another string element at position 15, between magistraleZubereitung and
        ''' notfallskennzeichen.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property mir() As String
            Get
                Return Me.mirField
            End Get
            Set
                Me.mirField = value
                Me.RaisePropertyChanged("mir")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property notfallskennzeichen() As String
            Get
                Return Me.notfallskennzeichenField
            End Get
            Set
                Me.notfallskennzeichenField = value
                Me.RaisePropertyChanged("notfallskennzeichen")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property notwendigePsychotrope() As String
            Get
                Return Me.notwendigePsychotropeField
            End Get
            Set
                Me.notwendigePsychotropeField = value
                Me.RaisePropertyChanged("notwendigePsychotrope")
            End Set
        End Property

        ''' <summary>
        ''' packungsanzahl is stored as a string, so this class accepts values such as "2", "" or
        ''' Nothing alike. Any numeric check must happen before the value is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property packungsanzahl() As String
            Get
                Return Me.packungsanzahlField
            End Get
            Set
                Me.packungsanzahlField = value
                Me.RaisePropertyChanged("packungsanzahl")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property packungseinheit() As String
            Get
                Return Me.packungseinheitField
            End Get
            Set
                Me.packungseinheitField = value
                Me.RaisePropertyChanged("packungseinheit")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property packungsgroesse() As String
            Get
                Return Me.packungsgroesseField
            End Get
            Set
                Me.packungsgroesseField = value
                Me.RaisePropertyChanged("packungsgroesse")
            End Set
        End Property

        ''' <summary>
        ''' Because pzn is held as text, a value with leading zeros such as "0012345" keeps them
        ''' through serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property pzn() As String
            Get
                Return Me.pznField
            End Get
            Set
                Me.pznField = value
                Me.RaisePropertyChanged("pzn")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property sonstigesMittel() As String
            Get
                Return Me.sonstigesMittelField
            End Get
            Set
                Me.sonstigesMittelField = value
                Me.RaisePropertyChanged("sonstigesMittel")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property unfall() As String
            Get
                Return Me.unfallField
            End Get
            Set
                Me.unfallField = value
                Me.RaisePropertyChanged("unfall")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property verordnungsId() As String
            Get
                Return Me.verordnungsIdField
            End Get
            Set
                Me.verordnungsIdField = value
                Me.RaisePropertyChanged("verordnungsId")
            End Set
        End Property

        ''' <summary>
        ''' XmlArrayAttribute adds a wrapper element named weitereMedizinischeDaten, and
        ''' XmlArrayItemAttribute writes each entry inside it as a "daten" element. A Nothing array
        ''' leaves out the wrapper entirely, while an empty array produces an empty wrapper element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=25),  _
         System.Xml.Serialization.XmlArrayItemAttribute("daten")>  _
        Public Property weitereMedizinischeDaten() As medizinischeDatenerweiterung()
            Get
                Return Me.weitereMedizinischeDatenField
            End Get
            Set
                Me.weitereMedizinischeDatenField = value
                Me.RaisePropertyChanged("weitereMedizinischeDaten")
            End Set
        End Property

        ''' <summary>
        ''' zusaetzlicheAbgaben carries the highest Order (26), so it is always the final child
        ''' element of a verordnung.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
        Public Property zusaetzlicheAbgaben() As String
            Get
                Return Me.zusaetzlicheAbgabenField
            End Get
            Set
                Me.zusaetzlicheAbgabenField = value
                Me.RaisePropertyChanged("zusaetzlicheAbgaben")
            End Set
        End Property

        ''' <summary>
        ''' Only replacing one of the 27 direct properties notifies listeners of this class. Changes
        ''' made deeper inside einnahmeregel or the weitereMedizinischeDaten array raise events on
        ''' those objects or not at all.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The notification names must match the property names exactly, not the XML element names.
        ''' In this class they are the same, unlike code1 in the code class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
