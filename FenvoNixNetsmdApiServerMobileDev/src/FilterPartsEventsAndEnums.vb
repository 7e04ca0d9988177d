Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' One Boolean per equipment feature. A new instance has every flag False, and a flag missing
''' from received XML also stays False, so "not sent" and "not present" cannot be told apart.
''' With DebuggerStepThrough the debugger steps over these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class BooleanBesonderheiten
    
    ''' <summary>
    ''' Under the Serializable attribute, binary serialization stores these private fields by
    ''' name. Renaming one stops earlier serialized instances from reading back into it.
    ''' </summary>
    Private behindertengerechtField As Boolean
    
    ''' <summary>
    ''' Every field here is a plain Boolean with no attribute, and each one is read and written only
    ''' by the property of matching name below. XmlSerializer works through the public properties,
    ''' so these private names never appear in the XML. Only binary serialization sees them.
    ''' </summary>
    Private verhandlungsbasisField As Boolean
    
    Private schiebedachField As Boolean
    
    Private zentralverriegelungField As Boolean
    
    Private xenonscheinwerferField As Boolean
    
    Private einparkhilfeField As Boolean
    
    Private partikelfilterField As Boolean
    
    Private sitzheizungField As Boolean
    
    Private panoramaDachField As Boolean
    
    Private standheizungField As Boolean
    
    Private bluetoothField As Boolean
    
    Private bordcomputerField As Boolean
    
    Private cDSpielerField As Boolean
    
    Private freisprecheinrichtungField As Boolean
    
    Private headUpDisplayField As Boolean
    
    Private mP3SchnittstelleField As Boolean
    
    Private multifunktionslenkradField As Boolean
    
    Private sportsitzeField As Boolean
    
    Private dachrelingField As Boolean
    
    Private elektrSeitenspiegelField As Boolean
    
    Private sportpaketField As Boolean
    
    Private garantieField As Boolean
    
    Private nichtraucherFahrzeugField As Boolean
    
    Private kurvenlichtField As Boolean
    
    Private lichtsensorField As Boolean
    
    Private nebelscheinwerferField As Boolean
    
    Private regensensorField As Boolean
    
    Private startStoppAutomatikField As Boolean
    
    Private tagfahrlichtField As Boolean
    
    Private traktionskontrolleField As Boolean
    
    Private tempomatField As Boolean
    
    Private kranField As Boolean
    
    Private kommunalfahrzeugField As Boolean
    
    Private ladebordwandField As Boolean
    
    Private trennwandField As Boolean
    
    Private schiebetürField As Boolean
    
    Private servolenkungField As Boolean
    
    Private scheckheftgepflegtField As Boolean
    
    Private bSSField As Boolean
    
    Private eBSField As Boolean
    
    Private elektrostarterField As Boolean
    
    Private etagenbettField As Boolean
    
    Private festbettField As Boolean
    
    Private fronthydraulikField As Boolean
    
    Private frontheberField As Boolean
    
    Private kompressorField As Boolean
    
    Private kofferField As Boolean
    
    Private kickstarterField As Boolean
    
    Private katalysatorField As Boolean
    
    Private kühlboxField As Boolean
    
    Private kücheField As Boolean
    
    Private kabineField As Boolean
    
    Private luftfederungField As Boolean
    
    Private mittelsitzgruppeField As Boolean
    
    Private retarderField As Boolean
    
    Private rundsitzgruppeField As Boolean
    
    Private seitensitzgruppeField As Boolean
    
    Private separateDuscheField As Boolean
    
    Private superSingleBereifungField As Boolean
    
    Private scheibenbremseField As Boolean
    
    Private straßenzulassungField As Boolean
    
    Private schlafsitzeField As Boolean
    
    Private schutzdachField As Boolean
    
    Private sturzbügelField As Boolean
    
    Private scheibeField As Boolean
    
    Private standklimaanlageField As Boolean
    
    Private schnellwechseleinrichtungField As Boolean
    
    Private tvField As Boolean
    
    Private vollverkleidungField As Boolean
    
    Private wcField As Boolean
    
    Private zSAField As Boolean
    
    Private behindertenUmbauField As Boolean
    
    Private elektr_SitzeinstellungField As Boolean
    
    Private sportfahrwerkField As Boolean
    
    Private skisackField As Boolean
    
    Private sitzbelüftungField As Boolean
    
    Private tunerRadioField As Boolean
    
    Private abstandstempomatField As Boolean
    
    Private keylessEntryField As Boolean
    
    Private notbremsassistentField As Boolean
    
    Private spurhalteassistentField As Boolean
    
    Private spurwechselassistentField As Boolean
    
    Private aBSField As Boolean
    
    Private alradantriebField As Boolean
    
    Private anhängerkuplungField As Boolean
    
    Private elektr_FensterheberField As Boolean
    
    Private elektr_WegfahrsperreField As Boolean
    
    Private lederaustattungField As Boolean
    
    Private alufelgenField As Boolean
    
    Private navigationssystemField As Boolean
    
    Private elektr_StabilitätsprogField As Boolean
    
    Private taxiField As Boolean
    
    Private isofixField As Boolean
    
    Private lEDScheinwerferField As Boolean
    
    Private hUneuField As Boolean
    
    ''' <summary>
    ''' No XmlElement attribute is given, so the serializer uses each public property name as
    ''' the XML element name. Renaming a property, or changing its case, changes both the name
    ''' written and the name accepted when reading.
    ''' </summary>
    Public Property Behindertengerecht() As Boolean
        Get
            Return Me.behindertengerechtField
        End Get
        Set
            Me.behindertengerechtField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each setter stores the value with no check and no side effect, and no property touches
    ''' another flag's field. Setting one flag therefore never changes another, and any mix of
    ''' flags, even one that looks contradictory, is kept exactly as given.
    ''' </summary>
    Public Property Verhandlungsbasis() As Boolean
        Get
            Return Me.verhandlungsbasisField
        End Get
        Set
            Me.verhandlungsbasisField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Booleans are written as the text "true" or "false". On reading, XmlConvert accepts "true",
    ''' "false", "1" and "0", so an element holding 1 sets Schiebedach to True. "True" with a
    ''' capital T is rejected, and deserialization throws InvalidOperationException.
    ''' </summary>
    Public Property Schiebedach() As Boolean
        Get
            Return Me.schiebedachField
        End Get
        Set
            Me.schiebedachField = value
        End Set
    End Property
    
    ''' <summary>
    ''' On output every flag is written, whatever its value. There is no DefaultValue attribute and
    ''' no Specified companion property, so the serializer cannot skip a False value, and each
    ''' instance produces one element per flag.
    ''' </summary>
    Public Property Zentralverriegelung() As Boolean
        Get
            Return Me.zentralverriegelungField
        End Get
        Set
            Me.zentralverriegelungField = value
        End Set
    End Property
    
    Public Property Xenonscheinwerfer() As Boolean
        Get
            Return Me.xenonscheinwerferField
        End Get
        Set
            Me.xenonscheinwerferField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer only handles properties that have both a public Get and a public Set. If a
    ''' setter here were made private or removed, that flag would silently drop out of the XML in
    ''' both directions, with no error raised.
    ''' </summary>
    Public Property Einparkhilfe() As Boolean
        Get
            Return Me.einparkhilfeField
        End Get
        Set
            Me.einparkhilfeField = value
        End Set
    End Property
    
    Public Property Partikelfilter() As Boolean
        Get
            Return Me.partikelfilterField
        End Get
        Set
            Me.partikelfilterField = value
        End Set
    End Property
    
    Public Property Sitzheizung() As Boolean
        Get
            Return Me.sitzheizungField
        End Get
        Set
            Me.sitzheizungField = value
        End Set
    End Property
    
    Public Property PanoramaDach() As Boolean
        Get
            Return Me.panoramaDachField
        End Get
        Set
            Me.panoramaDachField = value
        End Set
    End Property
    
    Public Property Standheizung() As Boolean
        Get
            Return Me.standheizungField
        End Get
        Set
            Me.standheizungField = value
        End Set
    End Property
    
    Public Property Bluetooth() As Boolean
        Get
            Return Me.bluetoothField
        End Get
        Set
            Me.bluetoothField = value
        End Set
    End Property
    
    Public Property Bordcomputer() As Boolean
        Get
            Return Me.bordcomputerField
        End Get
        Set
            Me.bordcomputerField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name comes from this property, CDSpieler, not from the field cDSpielerField. The
    ''' lower-case c on the field has no effect on the XML.
    ''' </summary>
    Public Property CDSpieler() As Boolean
        Get
            Return Me.cDSpielerField
        End Get
        Set
            Me.cDSpielerField = value
        End Set
    End Property
    
    Public Property Freisprecheinrichtung() As Boolean
        Get
            Return Me.freisprecheinrichtungField
        End Get
        Set
            Me.freisprecheinrichtungField = value
        End Set
    End Property
    
    Public Property HeadUpDisplay() As Boolean
        Get
            Return Me.headUpDisplayField
        End Get
        Set
            Me.headUpDisplayField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A digit is a valid character inside an XML name as long as it is not the first character, so
    ''' MP3Schnittstelle is usable as the element name as it stands.
    ''' </summary>
    Public Property MP3Schnittstelle() As Boolean
        Get
            Return Me.mP3SchnittstelleField
        End Get
        Set
            Me.mP3SchnittstelleField = value
        End Set
    End Property
    
    Public Property Multifunktionslenkrad() As Boolean
        Get
            Return Me.multifunktionslenkradField
        End Get
        Set
            Me.multifunktionslenkradField = value
        End Set
    End Property
    
    Public Property Sportsitze() As Boolean
        Get
            Return Me.sportsitzeField
        End Get
        Set
            Me.sportsitzeField = value
        End Set
    End Property
    
    Public Property Dachreling() As Boolean
        Get
            Return Me.dachrelingField
        End Get
        Set
            Me.dachrelingField = value
        End Set
    End Property
    
    Public Property ElektrSeitenspiegel() As Boolean
        Get
            Return Me.elektrSeitenspiegelField
        End Get
        Set
            Me.elektrSeitenspiegelField = value
        End Set
    End Property
    
    Public Property Sportpaket() As Boolean
        Get
            Return Me.sportpaketField
        End Get
        Set
            Me.sportpaketField = value
        End Set
    End Property
    
    Public Property Garantie() As Boolean
        Get
            Return Me.garantieField
        End Get
        Set
            Me.garantieField = value
        End Set
    End Property
    
    Public Property NichtraucherFahrzeug() As Boolean
        Get
            Return Me.nichtraucherFahrzeugField
        End Get
        Set
            Me.nichtraucherFahrzeugField = value
        End Set
    End Property
    
    Public Property Kurvenlicht() As Boolean
        Get
            Return Me.kurvenlichtField
        End Get
        Set
            Me.kurvenlichtField = value
        End Set
    End Property
    
    Public Property Lichtsensor() As Boolean
        Get
            Return Me.lichtsensorField
        End Get
        Set
            Me.lichtsensorField = value
        End Set
    End Property
    
    Public Property Nebelscheinwerfer() As Boolean
        Get
            Return Me.nebelscheinwerferField
        End Get
        Set
            Me.nebelscheinwerferField = value
        End Set
    End Property
    
    Public Property Regensensor() As Boolean
        Get
            Return Me.regensensorField
        End Get
        Set
            Me.regensensorField = value
        End Set
    End Property
    
    Public Property StartStoppAutomatik() As Boolean
        Get
            Return Me.startStoppAutomatikField
        End Get
        Set
            Me.startStoppAutomatikField = value
        End Set
    End Property
    
    Public Property Tagfahrlicht() As Boolean
        Get
            Return Me.tagfahrlichtField
        End Get
        Set
            Me.tagfahrlichtField = value
        End Set
    End Property
    
    Public Property Traktionskontrolle() As Boolean
        Get
            Return Me.traktionskontrolleField
        End Get
        Set
            Me.traktionskontrolleField = value
        End Set
    End Property
    
    Public Property Tempomat() As Boolean
        Get
            Return Me.tempomatField
        End Get
        Set
            Me.tempomatField = value
        End Set
    End Property
    
    Public Property Kran() As Boolean
        Get
            Return Me.kranField
        End Get
        Set
            Me.kranField = value
        End Set
    End Property
    
    Public Property Kommunalfahrzeug() As Boolean
        Get
            Return Me.kommunalfahrzeugField
        End Get
        Set
            Me.kommunalfahrzeugField = value
        End Set
    End Property
    
    Public Property Ladebordwand() As Boolean
        Get
            Return Me.ladebordwandField
        End Get
        Set
            Me.ladebordwandField = value
        End Set
    End Property
    
    Public Property Trennwand() As Boolean
        Get
            Return Me.trennwandField
        End Get
        Set
            Me.trennwandField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Non-ASCII letters such as ü and ß, here and in the other names, go into the XML element
    ''' name unchanged.
    ''' </summary>
    Public Property Schiebetür() As Boolean
        Get
            Return Me.schiebetürField
        End Get
        Set
            Me.schiebetürField = value
        End Set
    End Property
    
    Public Property Servolenkung() As Boolean
        Get
            Return Me.servolenkungField
        End Get
        Set
            Me.servolenkungField = value
        End Set
    End Property
    
    Public Property Scheckheftgepflegt() As Boolean
        Get
            Return Me.scheckheftgepflegtField
        End Get
        Set
            Me.scheckheftgepflegtField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Short all-capital names such as BSS, EBS, ABS, ZSA, TV and WC must match exactly. An element
    ''' named bss or Bss is treated as unknown and skipped, which leaves the flag False.
    ''' </summary>
    Public Property BSS() As Boolean
        Get
            Return Me.bSSField
        End Get
        Set
            Me.bSSField = value
        End Set
    End Property
    
    Public Property EBS() As Boolean
        Get
            Return Me.eBSField
        End Get
        Set
            Me.eBSField = value
        End Set
    End Property
    
    Public Property Elektrostarter() As Boolean
        Get
            Return Me.elektrostarterField
        End Get
        Set
            Me.elektrostarterField = value
        End Set
    End Property
    
    Public Property Etagenbett() As Boolean
        Get
            Return Me.etagenbettField
        End Get
        Set
            Me.etagenbettField = value
        End Set
    End Property
    
    Public Property Festbett() As Boolean
        Get
            Return Me.festbettField
        End Get
        Set
            Me.festbettField = value
        End Set
    End Property
    
    Public Property Fronthydraulik() As Boolean
        Get
            Return Me.fronthydraulikField
        End Get
        Set
            Me.fronthydraulikField = value
        End Set
    End Property
    
    Public Property Frontheber() As Boolean
        Get
            Return Me.frontheberField
        End Get
        Set
            Me.frontheberField = value
        End Set
    End Property
    
    Public Property Kompressor() As Boolean
        Get
            Return Me.kompressorField
        End Get
        Set
            Me.kompressorField = value
        End Set
    End Property
    
    Public Property Koffer() As Boolean
        Get
            Return Me.kofferField
        End Get
        Set
            Me.kofferField = value
        End Set
    End Property
    
    Public Property Kickstarter() As Boolean
        Get
            Return Me.kickstarterField
        End Get
        Set
            Me.kickstarterField = value
        End Set
    End Property
    
    Public Property Katalysator() As Boolean
        Get
            Return Me.katalysatorField
        End Get
        Set
            Me.katalysatorField = value
        End Set
    End Property
    
    Public Property Kühlbox() As Boolean
        Get
            Return Me.kühlboxField
        End Get
        Set
            Me.kühlboxField = value
        End Set
    End Property
    
    Public Property Küche() As Boolean
        Get
            Return Me.kücheField
        End Get
        Set
            Me.kücheField = value
        End Set
    End Property
    
    Public Property Kabine() As Boolean
        Get
            Return Me.kabineField
        End Get
        Set
            Me.kabineField = value
        End Set
    End Property
    
    Public Property Luftfederung() As Boolean
        Get
            Return Me.luftfederungField
        End Get
        Set
            Me.luftfederungField = value
        End Set
    End Property
    
    Public Property Mittelsitzgruppe() As Boolean
        Get
            Return Me.mittelsitzgruppeField
        End Get
        Set
            Me.mittelsitzgruppeField = value
        End Set
    End Property
    
    Public Property Retarder() As Boolean
        Get
            Return Me.retarderField
        End Get
        Set
            Me.retarderField = value
        End Set
    End Property
    
    Public Property Rundsitzgruppe() As Boolean
        Get
            Return Me.rundsitzgruppeField
        End Get
        Set
            Me.rundsitzgruppeField = value
        End Set
    End Property
    
    Public Property Seitensitzgruppe() As Boolean
        Get
            Return Me.seitensitzgruppeField
        End Get
        Set
            Me.seitensitzgruppeField = value
        End Set
    End Property
    
    Public Property SeparateDusche() As Boolean
        Get
            Return Me.separateDuscheField
        End Get
        Set
            Me.separateDuscheField = value
        End Set
    End Property
    
    Public Property SuperSingleBereifung() As Boolean
        Get
            Return Me.superSingleBereifungField
        End Get
        Set
            Me.superSingleBereifungField = value
        End Set
    End Property
    
    Public Property Scheibenbremse() As Boolean
        Get
            Return Me.scheibenbremseField
        End Get
        Set
            Me.scheibenbremseField = value
        End Set
    End Property
    
    Public Property Straßenzulassung() As Boolean
        Get
            Return Me.straßenzulassungField
        End Get
        Set
            Me.straßenzulassungField = value
        End Set
    End Property
    
    Public Property Schlafsitze() As Boolean
        Get
            Return Me.schlafsitzeField
        End Get
        Set
            Me.schlafsitzeField = value
        End Set
    End Property
    
    Public Property Schutzdach() As Boolean
        Get
            Return Me.schutzdachField
        End Get
        Set
            Me.schutzdachField = value
        End Set
    End Property
    
    Public Property Sturzbügel() As Boolean
        Get
            Return Me.sturzbügelField
        End Get
        Set
            Me.sturzbügelField = value
        End Set
    End Property
    
    Public Property Scheibe() As Boolean
        Get
            Return Me.scheibeField
        End Get
        Set
            Me.scheibeField = value
        End Set
    End Property
    
    Public Property Standklimaanlage() As Boolean
        Get
            Return Me.standklimaanlageField
        End Get
        Set
            Me.standklimaanlageField = value
        End Set
    End Property
    
    Public Property Schnellwechseleinrichtung() As Boolean
        Get
            Return Me.schnellwechseleinrichtungField
        End Get
        Set
            Me.schnellwechseleinrichtungField = value
        End Set
    End Property
    
    Public Property TV() As Boolean
        Get
            Return Me.tvField
        End Get
        Set
            Me.tvField = value
        End Set
    End Property
    
    Public Property Vollverkleidung() As Boolean
        Get
            Return Me.vollverkleidungField
        End Get
        Set
            Me.vollverkleidungField = value
        End Set
    End Property
    
    Public Property WC() As Boolean
        Get
            Return Me.wcField
        End Get
        Set
            Me.wcField = value
        End Set
    End Property
    
    Public Property ZSA() As Boolean
        Get
            Return Me.zSAField
        End Get
        Set
            Me.zSAField = value
        End Set
    End Property
    
    Public Property BehindertenUmbau() As Boolean
        Get
            Return Me.behindertenUmbauField
        End Get
        Set
            Me.behindertenUmbauField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The underscore is a valid XML name character and stays in the element name. An element
    ''' spelled without it does not fill this flag.
    ''' </summary>
    Public Property Elektr_Sitzeinstellung() As Boolean
        Get
            Return Me.elektr_SitzeinstellungField
        End Get
        Set
            Me.elektr_SitzeinstellungField = value
        End Set
    End Property
    
    Public Property Sportfahrwerk() As Boolean
        Get
            Return Me.sportfahrwerkField
        End Get
        Set
            Me.sportfahrwerkField = value
        End Set
    End Property
    
    Public Property Skisack() As Boolean
        Get
            Return Me.skisackField
        End Get
        Set
            Me.skisackField = value
        End Set
    End Property
    
    Public Property Sitzbelüftung() As Boolean
        Get
            Return Me.sitzbelüftungField
        End Get
        Set
            Me.sitzbelüftungField = value
        End Set
    End Property
    
    Public Property TunerRadio() As Boolean
        Get
            Return Me.tunerRadioField
        End Get
        Set
            Me.tunerRadioField = value
        End Set
    End Property
    
    Public Property Abstandstempomat() As Boolean
        Get
            Return Me.abstandstempomatField
        End Get
        Set
            Me.abstandstempomatField = value
        End Set
    End Property
    
    Public Property KeylessEntry() As Boolean
        Get
            Return Me.keylessEntryField
        End Get
        Set
            Me.keylessEntryField = value
        End Set
    End Property
    
    Public Property Notbremsassistent() As Boolean
        Get
            Return Me.notbremsassistentField
        End Get
        Set
            Me.notbremsassistentField = value
        End Set
    End Property
    
    Public Property Spurhalteassistent() As Boolean
        Get
            Return Me.spurhalteassistentField
        End Get
        Set
            Me.spurhalteassistentField = value
        End Set
    End Property
    
    Public Property Spurwechselassistent() As Boolean
        Get
            Return Me.spurwechselassistentField
        End Get
        Set
            Me.spurwechselassistentField = value
        End Set
    End Property
    
    Public Property ABS() As Boolean
        Get
            Return Me.aBSField
        End Get
        Set
            Me.aBSField = value
        End Set
    End Property
    
    Public Property Alradantrieb() As Boolean
        Get
            Return Me.alradantriebField
        End Get
        Set
            Me.alradantriebField = value
        End Set
    End Property
    
    Public Property Anhängerkuplung() As Boolean
        Get
            Return Me.anhängerkuplungField
        End Get
        Set
            Me.anhängerkuplungField = value
        End Set
    End Property
    
    Public Property Elektr_Fensterheber() As Boolean
        Get
            Return Me.elektr_FensterheberField
        End Get
        Set
            Me.elektr_FensterheberField = value
        End Set
    End Property
    
    Public Property Elektr_Wegfahrsperre() As Boolean
        Get
            Return Me.elektr_WegfahrsperreField
        End Get
        Set
            Me.elektr_WegfahrsperreField = value
        End Set
    End Property
    
    Public Property Lederaustattung() As Boolean
        Get
            Return Me.lederaustattungField
        End Get
        Set
            Me.lederaustattungField = value
        End Set
    End Property
    
    Public Property Alufelgen() As Boolean
        Get
            Return Me.alufelgenField
        End Get
        Set
            Me.alufelgenField = value
        End Set
    End Property
    
    Public Property Navigationssystem() As Boolean
        Get
            Return Me.navigationssystemField
        End Get
        Set
            Me.navigationssystemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The lower-case first letter is part of the element name. XML names are case-sensitive,
    ''' so an element spelled "Elektr_Stabilitätsprog" would not fill this property.
    ''' </summary>
    Public Property elektr_Stabilitätsprog() As Boolean
        Get
            Return Me.elektr_StabilitätsprogField
        End Get
        Set
            Me.elektr_StabilitätsprogField = value
        End Set
    End Property
    
    Public Property Taxi() As Boolean
        Get
            Return Me.taxiField
        End Get
        Set
            Me.taxiField = value
        End Set
    End Property
    
    Public Property Isofix() As Boolean
        Get
            Return Me.isofixField
        End Get
        Set
            Me.isofixField = value
        End Set
    End Property
    
    Public Property LEDScheinwerfer() As Boolean
        Get
            Return Me.lEDScheinwerferField
        End Get
        Set
            Me.lEDScheinwerferField = value
        End Set
    End Property
    
    ''' <summary>
    ''' To add a flag, pair a new private Boolean field with a public read-write property. A reader
    ''' whose class lacks that property skips the unknown element. A reader that has the property
    ''' but receives XML without it gets False. Either side can therefore gain the flag first
    ''' without the other failing.
    ''' </summary>
    Public Property HUneu() As Boolean
        Get
            Return Me.hUneuField
        End Get
        Set
            Me.hUneuField = value
        End Set
    End Property
End Class

''' <summary>
''' Pairs a price with an identifier. Both values default to 0 when absent from the XML, so a
''' zero ID cannot be told apart from a missing one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class PriceIDItem
    
    ''' <summary>
    ''' A 32-bit Integer, so the largest price it can hold is 2,147,483,647, while ID is a
    ''' 64-bit Long.
    ''' </summary>
    Private priceField As Integer
    
    ''' <summary>
    ''' ID is a Long, whose range reaches 9,223,372,036,854,775,807. An identifier above the Integer
    ''' maximum, for example 3,000,000,000, fits here but would not fit in Price.
    ''' </summary>
    Private idField As Long
    
    ''' <summary>
    ''' The setter stores any Integer, including zero and negative numbers. On reading, text outside
    ''' the Integer range, such as 3000000000, cannot be parsed. Deserialization then fails with an
    ''' exception; the value is neither clamped nor wrapped.
    ''' </summary>
    Public Property Price() As Integer
        Get
            Return Me.priceField
        End Get
        Set
            Me.priceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element is written and read only as ID. An element named Id is skipped and leaves the
    ''' value 0.
    ''' </summary>
    Public Property ID() As Long
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
End Class

''' <summary>
''' Has no members, so it serializes as an empty element, and child elements in received XML are
''' skipped, not read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class Color
End Class

''' <summary>
''' Like Color, this type carries no data. Every instance serializes to an empty element, so the
''' only thing that can reach the other side is whether an instance was present at all.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class StatusItem
End Class

''' <summary>
''' Holds the word lists and two flags of a full-text filter. Either array may be Nothing, and
''' the serializer then writes no element for it. Received XML without the element leaves the
''' array Nothing, so test before iterating.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class VolltextsucheItem
    
    ''' <summary>
    ''' Each array is written as one element, with one child per string in array order. An empty
    ''' array still writes its element, with no children, and reads back as an array of Length 0.
    ''' Nothing writes no element and reads back as Nothing.
    ''' </summary>
    Private suchenField() As String
    
    Private blockierenField() As String
    
    Private uNDSuchenField As Boolean
    
    Private uNDBlockerenField As Boolean
    
    ''' <summary>
    ''' The getter hands out the stored array itself, not a copy, so changing an entry through
    ''' the returned array changes this item.
    ''' </summary>
    Public Property Suchen() As String()
        Get
            Return Me.suchenField
        End Get
        Set
            ' The setter keeps the caller's array reference, so the caller and this item share one
            ' array. Changing an entry in the caller's array afterwards also changes what this
            ' item holds and serializes. Blockieren behaves the same way.
            Me.suchenField = value
        End Set
    End Property
    
    Public Property Blockieren() As String()
        Get
            Return Me.blockierenField
        End Get
        Set
            Me.blockierenField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like UNDBlockeren, this flag reads back False when its element is missing. Nothing here
    ''' ties it to whether Suchen holds any entries.
    ''' </summary>
    Public Property UNDSuchen() As Boolean
        Get
            Return Me.uNDSuchenField
        End Get
        Set
            Me.uNDSuchenField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The XML must use exactly this spelling, UNDBlockeren, with the upper-case UND prefix. Any
    ''' other spelling or case is skipped and leaves the flag False.
    ''' </summary>
    Public Property UNDBlockeren() As Boolean
        Get
            Return Me.uNDBlockerenField
        End Get
        Set
            Me.uNDBlockerenField = value
        End Set
    End Property
End Class

''' <summary>
''' Kennbuchstabe is stored exactly as given, with no length or case check here. A Nothing value
''' is left out of the XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class LandItem
    
    ''' <summary>
    ''' An empty string and Nothing travel differently. Nothing writes no element and reads back as
    ''' Nothing. An empty string writes an empty element and reads back as an empty string.
    ''' </summary>
    Private kennbuchstabeField As String
    
    Public Property Kennbuchstabe() As String
        Get
            Return Me.kennbuchstabeField
        End Get
        Set
            ' No trimming or case folding happens here, so values such as "ab" and "AB" stay two
            ' different values.
            Me.kennbuchstabeField = value
        End Set
    End Property
End Class

''' <summary>
''' Keep Plz a String so leading zeros survive: "01067" stays "01067", where an Integer would
''' turn it into 1067.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class UmkreissucheItem
    
    ''' <summary>
    ''' No check is made for digits or length, so any text, including letters or spaces, is stored
    ''' and sent unchanged.
    ''' </summary>
    Private plzField As String
    
    ''' <summary>
    ''' Umkreis_KM holds whole numbers only. A radius such as 7.5 cannot be stored, and XML text
    ''' like "7.5" fails to parse as an Integer, so deserialization throws.
    ''' </summary>
    Private umkreis_KMField As Integer
    
    Public Property Plz() As String
        Get
            Return Me.plzField
        End Get
        Set
            Me.plzField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Accepts any Integer. Nothing here rejects zero or negative values, and a missing element
    ''' reads back as 0.
    ''' </summary>
    Public Property Umkreis_KM() As Integer
        Get
            Return Me.umkreis_KMField
        End Get
        Set
            Me.umkreis_KMField = value
        End Set
    End Property
End Class

''' <summary>
''' Nothing here checks that Von lies before Bis. Either bound may be Nothing, and its element
''' is then left out of the XML rather than sent empty.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class VonBisDatum
    
    ''' <summary>
    ''' Von and Bis are independent. Setting one does not touch the other, and nothing stops the
    ''' same value from being assigned to both.
    ''' </summary>
    Private vonField As FirstRegistrationItem
    
    Private bisField As FirstRegistrationItem
    
    Public Property Von() As FirstRegistrationItem
        Get
            Return Me.vonField
        End Get
        Set
            Me.vonField = value
        End Set
    End Property
    
    ''' <summary>
    ''' If only one bound is set, only that bound's element is written. A reader therefore cannot
    ''' tell a deliberately open-ended range from one whose other element was simply not sent.
    ''' </summary>
    Public Property Bis() As FirstRegistrationItem
        Get
            Return Me.bisField
        End Get
        Set
            Me.bisField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps the outcome of one asynchronous call. The base class holds Error, Cancelled and UserState,
''' and results holds the returned values. UserState comes back as given, so a caller that starts
''' several calls can tell which one finished.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class PrepareForDesktopClientCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The constructor keeps the array reference it was given, not a copy. The call's return
    ''' value is expected at index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly can create these. MyBase.New stores the error, the
    ''' cancel flag and the user state that RaiseExceptionIfNecessary checks later.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Boolean
        Get
            ' This check has to run before results is read. On a cancelled call it throws
            ' InvalidOperationException, and on a failed call it throws
            ' TargetInvocationException with the failure as InnerException, so a broken call
            ' never returns a default value here.
            Me.RaiseExceptionIfNecessary
            ' If index 0 held Nothing, CType would give False instead of throwing, so a False
            ' Result alone does not prove a value came back.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAllFilterItemsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The constructor accepts any array. For a successful call, Result needs at least one entry: a
    ''' Nothing array gives NullReferenceException, and an empty one gives IndexOutOfRangeException
    ''' when index 0 is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Each read returns the same array object. Changing an element through one read is seen by
    ''' every later read of Result on this object.
    ''' </summary>
    Public ReadOnly Property Result() As FilterItem()
        Get
            Me.RaiseExceptionIfNecessary
            ' If index 0 holds Nothing, Result is Nothing rather than an empty array, so
            ' callers must test for Nothing before using Length or iterating.
            Return CType(Me.results(0),FilterItem())
        End Get
    End Property
End Class

''' <summary>
''' GetNewCars, GetFoundCars and GetParkedCars all return Car arrays through identical code; only
''' the class name differs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNewCarsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Every read of Result repeats RaiseExceptionIfNecessary. On a failed call, each read throws
    ''' again, not just the first.
    ''' </summary>
    Public ReadOnly Property Result() As Car()
        Get
            Me.RaiseExceptionIfNecessary
            ' CType between array types only casts, it does not convert. A value at index 0 of
            ' another type raises InvalidCastException once the error check has passed.
            Return CType(Me.results(0),Car())
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetFoundCarsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Car()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Car())
        End Get
    End Property
End Class

''' <summary>
''' A handler should test e.Error and e.Cancelled before reading Result. On a failed or
''' cancelled call, reading Result throws rather than returning False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CheckLoginDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Index 0 goes through Visual Basic's runtime conversion from Object to Boolean, not a plain
    ''' cast. A boxed String such as "True" or a nonzero number also gives True, while text such as
    ''' "yes" throws InvalidCastException.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetParkedCarsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Car()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Car())
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetUserInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As UserInfo
        Get
            Me.RaiseExceptionIfNecessary
            ' A Nothing at index 0 comes back as Nothing, so even a call that finished without
            ' error can hand back no UserInfo object.
            Return CType(Me.results(0),UserInfo)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetLinkedDeviceInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' For a class type such as DeviceLinkInfo, CType from Object is a checked reference cast. The
    ''' object at index 0 is returned as is, and an object of any other type throws
    ''' InvalidCastException.
    ''' </summary>
    Public ReadOnly Property Result() As DeviceLinkInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),DeviceLinkInfo)
        End Get
    End Property
End Class

''' <summary>
''' These handlers get the base AsyncCompletedEventArgs because the call returns no value. With
''' no Result property to raise the stored error, the handler must test e.Error and e.Cancelled
''' itself, or a failed call looks exactly like a successful one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub AddFilterItemCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Follows the usual .NET event shape of a sender plus event data, so a method with this signature
''' can be attached with AddHandler or Handles. Sender is typed Object, so a handler casts it to
''' reach the object that raised the event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub AddFilterItemsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Of the delegates in this file, this is the only one whose e is a derived type. Its handlers read
''' the Boolean through e.Result, which throws when e.Error is set or e.Cancelled is True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub CheckLoginDataCompletedEventHandler(ByVal sender As Object, ByVal e As CheckLoginDataCompletedEventArgs)

''' <summary>
''' ClearAllCars, ClearFoundCars and ClearParkedCars share one signature, so one method can handle
''' all three. Because e carries no result, such a method tells the calls apart only by sender or
''' e.UserState.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub ClearAllCarsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub ClearFoundCarsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub ClearParkedCarsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The serializer writes enum members by name, not by number. Renaming a member changes the
''' text that is sent, and reading a name that is not listed makes deserialization throw
''' InvalidOperationException. Reordering members changes only their numeric values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum ClientTyp
    
    ''' <summary>
    ''' The first member has value 0, so a ClientTyp field that is never assigned means
    ''' Einsteiger.
    ''' </summary>
    Einsteiger
    
    ''' <summary>
    ''' Professional has value 1. When stored as a number, as binary serialization does, 1 keeps
    ''' this meaning only while the member order stays the same.
    ''' </summary>
    Professional
End Enum

''' <summary>
''' Although e is the base AsyncCompletedEventArgs, a handler can still read e.UserState to find out
''' which call finished.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub CreateTestUserCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub DeleteAllFilterCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub DeleteCarCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
Public Delegate Sub DeleteFilterItemCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The XML text is auchAnzeigen, nurAnzeigen or nichtAnzeigen, with a lower-case first letter,
''' because the member names are used exactly as written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum Einstellung
    
    ''' <summary>
    ''' Value 0, so any Einstellung that is never assigned means auchAnzeigen.
    ''' </summary>
    auchAnzeigen
    
    ''' <summary>
    ''' nurAnzeigen is 1 and nichtAnzeigen is 2. These numbers matter only in code that casts
    ''' between Integer and Einstellung.
    ''' </summary>
    nurAnzeigen
    
    ''' <summary>
    ''' Casting an Integer that has no matching member, such as CType(3, Einstellung), gives a value
    ''' with no name. The serializer throws InvalidOperationException when asked to write it.
    ''' </summary>
    nichtAnzeigen
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum EnumAirConditioner
    
    ''' <summary>
    ''' Any is 0, so an unset EnumAirConditioner means Any, not None. None is a separate value,
    ''' 3.
    ''' </summary>
    Any
    
    ''' <summary>
    ''' Klimaanlage is 1 and Klimaautomatik is 2. A test such as value &gt; Any also matches None,
    ''' so a check for a fitted unit has to exclude None explicitly.
    ''' </summary>
    Klimaanlage
    
    Klimaautomatik
    
    None
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum EnumDoors
    
    ''' <summary>
    ''' Value 0, the default of every unset EnumDoors.
    ''' </summary>
    KeineAuswahl
    
    ''' <summary>
    ''' The underscores and the umlaut are part of the XML text, so the value is sent as
    ''' "Türen_2_3".
    ''' </summary>
    Türen_2_3
    
    ''' <summary>
    ''' Türen_4_5 is 2 and Türen_6_7 is 3, so the numeric values rise in the same order as the
    ''' digits in the names.
    ''' </summary>
    Türen_4_5
    
    Türen_6_7
End Enum

''' <summary>
''' There is no neutral member. Value 0 is Vollleder, so an EnumInterior that is never assigned
''' reads as Vollleder.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum EnumInterior
    
    Vollleder
    
    Alcantara
    
    Teilleder
    
    Stoff
    
    Velours
    
    ''' <summary>
    ''' Andere is the last member, value 5. The members run 0 through 5 in declaration order, so
    ''' inserting a member above Andere would shift its number but not its XML text.
    ''' </summary>
    Andere
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum EnumMwst
    
    ''' <summary>
    ''' Value 0, the default of every unset EnumMwst.
    ''' </summary>
    Any
    
    ''' <summary>
    ''' VATIncluded is 1 and VATNotIncluded is 2. Since an unset value is Any, code cannot tell a
    ''' deliberate Any from a field that was never assigned.
    ''' </summary>
    VATIncluded
    
    VATNotIncluded
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum EnumSchadstoffklasse
    
    ''' <summary>
    ''' Any is 0, and Euro1 through Euro7 take the values 1 through 7, so each Euro member's
    ''' number equals its digit. The XML still carries the names, not these numbers.
    ''' </summary>
    Any
    
    Euro1
    
    Euro2
    
    Euro3
    
    Euro4
    
    Euro5
    
    Euro6
    
    ''' <summary>
    ''' Euro7 is the highest value, 7. A test such as value &gt;= Euro5 matches Euro5, Euro6 and
    ''' Euro7. A test such as value &lt;= Euro4 also matches Any, which is 0 and lies below Euro1.
    ''' </summary>
    Euro7
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum EnumSellerType
    
    Any
    
    ''' <summary>
    ''' Any is 0, Dealer 1, Private 2 and Commercial 3.
    ''' </summary>
    Dealer
    
    ''' <summary>
    ''' The brackets are needed only because Private is a keyword. The XML text is "Private"
    ''' without brackets.
    ''' </summary>
    [Private]
    
    Commercial
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum EnumTransmission
    
    ''' <summary>
    ''' Value 0, the default of every unset EnumTransmission.
    ''' </summary>
    Any
    
    ''' <summary>
    ''' Automatic is 1, Manual 2 and SemiAutomatic 3. The names, including the capital A in
    ''' SemiAutomatic, are the exact XML text, so "semiautomatic" in received XML makes
    ''' deserialization throw.
    ''' </summary>
    Automatic
    
    Manual
    
    SemiAutomatic
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum EnumTypeOfVehicle
    
    ''' <summary>
    ''' Any is the only member, so Any is the only text this enum accepts in XML and 0 is the only
    ''' value it can write. Any other name in received XML makes deserialization throw. Members
    ''' added after Any would leave its name and value unchanged.
    ''' </summary>
    Any
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum EnumUmweltplakette
    
    ''' <summary>
    ''' Has the same single-member layout as EnumTypeOfVehicle, so every valid EnumUmweltplakette
    ''' equals its default.
    ''' </summary>
    Any
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum EnumVehicleMainType
    
    Any
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Enum TelefonType
    
    ''' <summary>
    ''' Any, value 0, is the only member, so a TelefonType field always serializes as Any. The only
    ''' exception is an undefined number cast into it, which the serializer rejects.
    ''' </summary>
    Any
End Enum
