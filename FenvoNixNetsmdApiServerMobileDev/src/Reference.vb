''' <summary>
''' Plain data records for an XML service contract: each class keeps private backing fields behind
''' public read/write properties and has no logic. XmlSerializer turns each public property into an
''' element named after it, in the namespace set by XmlTypeAttribute. FilterItem and Car are the two
''' large records. FilterItem nests VonBis pairs, while Car nests ColorItem, AdresseItem, a
''' TelefonItem array and FirstRegistrationItem. The two share several enum types and same-named
''' properties such as Besonderheiten, Hubraum and OwnCarPosition. DeviceLinkInfo and UserInfo are
''' not used by the other classes here. No setter validates, copies or derives a value, so ranges,
''' ordering and consistency between properties are left to the code that fills these objects.
''' Renaming or retyping any property changes the XML that both ends exchange.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class FilterItem

    ''' <summary>
    ''' No constructor exists, so every field starts at its type's default: this Long is 0. Because
    ''' it is a value type it is always written, so the XML alone cannot tell an unassigned ID from
    ''' a real 0.
    ''' </summary>
    Private idField As Long

    Private ownerIDField As Long

    ''' <summary>
    ''' Date cannot be Nothing; when unset it holds DateTime.MinValue and is still serialized.
    ''' XmlSerializer writes an offset or a Z suffix according to the value's Kind, so Local, Utc
    ''' and Unspecified values produce different text.
    ''' </summary>
    Private createdAtField As Date

    Private filternameField As String

    ''' <summary>
    ''' Array fields start as Nothing, and XmlSerializer omits a Nothing array. Reading XML without
    ''' the element leaves it Nothing, while an empty array round-trips as an empty wrapper element,
    ''' so readers must handle both before iterating.
    ''' </summary>
    Private kategorieListField() As String

    Private herstellerField As String

    Private modellsField() As String

    Private modelVariantField As String

    ''' <summary>
    ''' Reference-typed members such as this VonBis start as Nothing, so on a fresh FilterItem,
    ''' reading Preis.Von throws NullReferenceException until a VonBis instance is assigned.
    ''' </summary>
    Private preisField As VonBis

    Private leistungField As VonBis

    ''' <summary>
    ''' Typed VonBisDatum, unlike Car's Erstzulassung, which is a FirstRegistrationItem of two
    ''' Shorts, so neither can be assigned to the other.
    ''' </summary>
    Private erstzulassungField As VonBisDatum

    Private farbeField() As String

    Private farbeMetallicField As Boolean

    Private kilometerstandField As VonBis

    ''' <summary>
    ''' Enum values serialize by member name, not by number. An unset field holds the enum's zero
    ''' value, and XML carrying a name the enum does not define fails to deserialize.
    ''' </summary>
    Private anzTürenField As EnumDoors

    Private umkreissucheField As UmkreissucheItem

    Private besonderheitenField As BooleanBesonderheiten

    Private landField As LandItem

    Private volltextSucheField As VolltextsucheItem

    Private statusField As StatusItem

    Private börsenField() As String

    Private aktualisierteField As Einstellung

    ''' <summary>
    ''' Kept apart from nurPreissenkungenAnzeigenField; the class does not link them, so a value of
    ''' 500 is stored and serialized even while that Boolean is False.
    ''' </summary>
    Private preissenkungMindestensField As Integer

    Private nurPreissenkungenAnzeigenField As Boolean

    Private nurMitBildField As Boolean

    Private schadstoffklasseField As EnumSchadstoffklasse

    Private umweltplaketteField As EnumUmweltplakette

    Private notizenField As String

    Private vATField As EnumMwst

    Private transmissionField As EnumTransmission

    Private kraftstoffeField() As String

    Private damagedField As Einstellung

    Private typeOfVehicleField As EnumTypeOfVehicle

    Private vehicleMainTypeField As EnumVehicleMainType

    ''' <summary>
    ''' Unlike Car's single SellerType, the filter holds an array of the same enum. Each element is
    ''' written as its own child element by member name, and duplicates are kept as given.
    ''' </summary>
    Private sellerTypesField() As EnumSellerType

    Private hubraumField As VonBis

    Private filterColorField As Color

    Private airConditionerField As EnumAirConditioner

    Private interiorField() As EnumInterior

    Private seatsField As VonBis

    ''' <summary>
    ''' The eight Count fields from here through countAndereField are independent Integers, and
    ''' nothing here sums them or checks them against countOfAllCarsField. If they hold 12, 30, 5,
    ''' 0, 0, 3, 1 and 9, CountOfAllCars still returns whatever was assigned, not 60.
    ''' </summary>
    Private countLimousineField As Integer

    Private countKleinwagenField As Integer

    Private countKombiField As Integer

    Private countVanField As Integer

    Private countGeländewagenField As Integer

    Private countSportwagenField As Integer

    Private countCabrioField As Integer

    Private countAndereField As Integer

    ''' <summary>
    ''' Not derived from countOfAllCarsField and countCarsPerPageField. 95 cars at 20 per page would
    ''' span 5 pages (95 / 20 rounded up), but this field only holds what the caller stores.
    ''' </summary>
    Private countPagesField As Integer

    ''' <summary>
    ''' Its length is not tied to countPagesField; any array size, or Nothing, is accepted and
    ''' serialized as is.
    ''' </summary>
    Private resultPageIDsField() As PriceIDItem

    ''' <summary>
    ''' Car has a property with the same name and type, but no code here copies one to the other.
    ''' </summary>
    Private ownCarPositionField As Integer

    Private countOfAllCarsField As Integer

    Private lastCheckOfResultField As Date

    Private countCarsPerPageField As Integer

    Private favoriteField As Boolean

    ''' <summary>
    ''' Single keeps about seven significant decimal digits, so larger or finer totals lose
    ''' precision here before serialization. Car's two rating fields use the same type.
    ''' </summary>
    Private ratingTotalField As Single

    ''' <summary>
    ''' XmlSerializer needs both the public Get and the public Set to read and write a
    ''' non-collection element. Removing a setter drops that element from the XML, and renaming a
    ''' property renames the element.
    ''' </summary>
    Public Property ID() As Long
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property

    Public Property OwnerID() As Long
        Get
            Return Me.ownerIDField
        End Get
        Set
            Me.ownerIDField = value
        End Set
    End Property

    Public Property CreatedAt() As Date
        Get
            Return Me.createdAtField
        End Get
        Set
            Me.createdAtField = value
        End Set
    End Property

    Public Property Filtername() As String
        Get
            Return Me.filternameField
        End Get
        Set
            Me.filternameField = value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands out the stored array itself, not a copy, so changing an element through it
    ''' changes this FilterItem. Two filters given the same array share every later edit.
    ''' </summary>
    Public Property KategorieList() As String()
        Get
            Return Me.kategorieListField
        End Get
        Set
            Me.kategorieListField = value
        End Set
    End Property

    Public Property Hersteller() As String
        Get
            Return Me.herstellerField
        End Get
        Set
            Me.herstellerField = value
        End Set
    End Property

    Public Property Modells() As String()
        Get
            Return Me.modellsField
        End Get
        Set
            Me.modellsField = value
        End Set
    End Property

    Public Property ModelVariant() As String
        Get
            Return Me.modelVariantField
        End Get
        Set
            Me.modelVariantField = value
        End Set
    End Property

    ''' <summary>
    ''' The same sharing applies to VonBis: after a.Preis = b.Preis, setting a.Preis.Bis = 20000
    ''' also changes b's Preis, because both point at one object.
    ''' </summary>
    Public Property Preis() As VonBis
        Get
            Return Me.preisField
        End Get
        Set
            Me.preisField = value
        End Set
    End Property

    Public Property Leistung() As VonBis
        Get
            Return Me.leistungField
        End Get
        Set
            Me.leistungField = value
        End Set
    End Property

    Public Property Erstzulassung() As VonBisDatum
        Get
            Return Me.erstzulassungField
        End Get
        Set
            Me.erstzulassungField = value
        End Set
    End Property

    Public Property Farbe() As String()
        Get
            Return Me.farbeField
        End Get
        Set
            Me.farbeField = value
        End Set
    End Property

    Public Property FarbeMetallic() As Boolean
        Get
            Return Me.farbeMetallicField
        End Get
        Set
            Me.farbeMetallicField = value
        End Set
    End Property

    Public Property Kilometerstand() As VonBis
        Get
            Return Me.kilometerstandField
        End Get
        Set
            Me.kilometerstandField = value
        End Set
    End Property

    ''' <summary>
    ''' The element name keeps the ü exactly, so both ends must use the same Unicode spelling. A
    ''' differently spelled element on the other side is not matched, and the property is left at
    ''' its default on read.
    ''' </summary>
    Public Property AnzTüren() As EnumDoors
        Get
            Return Me.anzTürenField
        End Get
        Set
            Me.anzTürenField = value
        End Set
    End Property

    Public Property Umkreissuche() As UmkreissucheItem
        Get
            Return Me.umkreissucheField
        End Get
        Set
            Me.umkreissucheField = value
        End Set
    End Property

    Public Property Besonderheiten() As BooleanBesonderheiten
        Get
            Return Me.besonderheitenField
        End Get
        Set
            Me.besonderheitenField = value
        End Set
    End Property

    Public Property Land() As LandItem
        Get
            Return Me.landField
        End Get
        Set
            Me.landField = value
        End Set
    End Property

    Public Property VolltextSuche() As VolltextsucheItem
        Get
            Return Me.volltextSucheField
        End Get
        Set
            Me.volltextSucheField = value
        End Set
    End Property

    Public Property Status() As StatusItem
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property

    Public Property Börsen() As String()
        Get
            Return Me.börsenField
        End Get
        Set
            Me.börsenField = value
        End Set
    End Property

    Public Property Aktualisierte() As Einstellung
        Get
            Return Me.aktualisierteField
        End Get
        Set
            Me.aktualisierteField = value
        End Set
    End Property

    Public Property PreissenkungMindestens() As Integer
        Get
            Return Me.preissenkungMindestensField
        End Get
        Set
            Me.preissenkungMindestensField = value
        End Set
    End Property

    Public Property NurPreissenkungenAnzeigen() As Boolean
        Get
            Return Me.nurPreissenkungenAnzeigenField
        End Get
        Set
            Me.nurPreissenkungenAnzeigenField = value
        End Set
    End Property

    Public Property NurMitBild() As Boolean
        Get
            Return Me.nurMitBildField
        End Get
        Set
            Me.nurMitBildField = value
        End Set
    End Property

    Public Property Schadstoffklasse() As EnumSchadstoffklasse
        Get
            Return Me.schadstoffklasseField
        End Get
        Set
            Me.schadstoffklasseField = value
        End Set
    End Property

    Public Property Umweltplakette() As EnumUmweltplakette
        Get
            Return Me.umweltplaketteField
        End Get
        Set
            Me.umweltplaketteField = value
        End Set
    End Property

    Public Property Notizen() As String
        Get
            Return Me.notizenField
        End Get
        Set
            Me.notizenField = value
        End Set
    End Property

    Public Property VAT() As EnumMwst
        Get
            Return Me.vATField
        End Get
        Set
            Me.vATField = value
        End Set
    End Property

    Public Property Transmission() As EnumTransmission
        Get
            Return Me.transmissionField
        End Get
        Set
            Me.transmissionField = value
        End Set
    End Property

    Public Property Kraftstoffe() As String()
        Get
            Return Me.kraftstoffeField
        End Get
        Set
            Me.kraftstoffeField = value
        End Set
    End Property

    Public Property Damaged() As Einstellung
        Get
            Return Me.damagedField
        End Get
        Set
            Me.damagedField = value
        End Set
    End Property

    Public Property TypeOfVehicle() As EnumTypeOfVehicle
        Get
            Return Me.typeOfVehicleField
        End Get
        Set
            Me.typeOfVehicleField = value
        End Set
    End Property

    Public Property VehicleMainType() As EnumVehicleMainType
        Get
            Return Me.vehicleMainTypeField
        End Get
        Set
            Me.vehicleMainTypeField = value
        End Set
    End Property

    Public Property SellerTypes() As EnumSellerType()
        Get
            Return Me.sellerTypesField
        End Get
        Set
            Me.sellerTypesField = value
        End Set
    End Property

    Public Property Hubraum() As VonBis
        Get
            Return Me.hubraumField
        End Get
        Set
            Me.hubraumField = value
        End Set
    End Property

    Public Property FilterColor() As Color
        Get
            Return Me.filterColorField
        End Get
        Set
            Me.filterColorField = value
        End Set
    End Property

    Public Property AirConditioner() As EnumAirConditioner
        Get
            Return Me.airConditionerField
        End Get
        Set
            Me.airConditionerField = value
        End Set
    End Property

    Public Property Interior() As EnumInterior()
        Get
            Return Me.interiorField
        End Get
        Set
            Me.interiorField = value
        End Set
    End Property

    Public Property Seats() As VonBis
        Get
            Return Me.seatsField
        End Get
        Set
            Me.seatsField = value
        End Set
    End Property

    Public Property CountLimousine() As Integer
        Get
            Return Me.countLimousineField
        End Get
        Set
            Me.countLimousineField = value
        End Set
    End Property

    Public Property CountKleinwagen() As Integer
        Get
            Return Me.countKleinwagenField
        End Get
        Set
            Me.countKleinwagenField = value
        End Set
    End Property

    Public Property CountKombi() As Integer
        Get
            Return Me.countKombiField
        End Get
        Set
            Me.countKombiField = value
        End Set
    End Property

    Public Property CountVan() As Integer
        Get
            Return Me.countVanField
        End Get
        Set
            Me.countVanField = value
        End Set
    End Property

    Public Property CountGeländewagen() As Integer
        Get
            Return Me.countGeländewagenField
        End Get
        Set
            Me.countGeländewagenField = value
        End Set
    End Property

    Public Property CountSportwagen() As Integer
        Get
            Return Me.countSportwagenField
        End Get
        Set
            Me.countSportwagenField = value
        End Set
    End Property

    Public Property CountCabrio() As Integer
        Get
            Return Me.countCabrioField
        End Get
        Set
            Me.countCabrioField = value
        End Set
    End Property

    Public Property CountAndere() As Integer
        Get
            Return Me.countAndereField
        End Get
        Set
            Me.countAndereField = value
        End Set
    End Property

    Public Property CountPages() As Integer
        Get
            Return Me.countPagesField
        End Get
        Set
            Me.countPagesField = value
        End Set
    End Property

    Public Property ResultPageIDs() As PriceIDItem()
        Get
            Return Me.resultPageIDsField
        End Get
        Set
            Me.resultPageIDsField = value
        End Set
    End Property

    Public Property OwnCarPosition() As Integer
        Get
            Return Me.ownCarPositionField
        End Get
        Set
            Me.ownCarPositionField = value
        End Set
    End Property

    Public Property CountOfAllCars() As Integer
        Get
            Return Me.countOfAllCarsField
        End Get
        Set
            Me.countOfAllCarsField = value
        End Set
    End Property

    Public Property LastCheckOfResult() As Date
        Get
            Return Me.lastCheckOfResultField
        End Get
        Set
            Me.lastCheckOfResultField = value
        End Set
    End Property

    Public Property CountCarsPerPage() As Integer
        Get
            Return Me.countCarsPerPageField
        End Get
        Set
            Me.countCarsPerPageField = value
        End Set
    End Property

    Public Property Favorite() As Boolean
        Get
            Return Me.favoriteField
        End Get
        Set
            Me.favoriteField = value
        End Set
    End Property

    Public Property RatingTotal() As Single
        Get
            Return Me.ratingTotalField
        End Get
        Set
            Me.ratingTotalField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds two independent Integers, Von and Bis; FilterItem uses it for Preis, Leistung,
''' Kilometerstand, Hubraum and Seats. Nothing orders them, so Von 5000 with Bis 1000 is stored
''' unchanged. An unset pair serializes as 0 and 0, because Integers are always written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class VonBis

    ''' <summary>
    ''' SerializableAttribute lets runtime formatters store these private fields by their own names.
    ''' Renaming vonField or bisField would change that format, even though the XML, which follows
    ''' property names, would stay the same.
    ''' </summary>
    Private vonField As Integer

    Private bisField As Integer

    Public Property Von() As Integer
        Get
            Return Me.vonField
        End Get
        Set
            Me.vonField = value
        End Set
    End Property

    Public Property Bis() As Integer
        Get
            Return Me.bisField
        End Get
        Set
            Me.bisField = value
        End Set
    End Property
End Class

''' <summary>
''' Two Strings and a Date with no behavior. Its PayTo and UserInfo's PayTo are separate properties
''' of the same type, and nothing here keeps them equal.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class DeviceLinkInfo

    Private usernameField As String

    ''' <summary>
    ''' Held exactly as assigned; neither accessor transforms the value, and it is written to the
    ''' XML as element text like every other String property.
    ''' </summary>
    Private passwordField As String

    Private payToField As Date

    Public Property Username() As String
        Get
            Return Me.usernameField
        End Get
        Set
            Me.usernameField = value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return Me.passwordField
        End Get
        Set
            Me.passwordField = value
        End Set
    End Property

    Public Property PayTo() As Date
        Get
            Return Me.payToField
        End Get
        Set
            Me.payToField = value
        End Set
    End Property
End Class

''' <summary>
''' Groups a String, a Date and a ClientTyp enum value. PayTo cannot be Nothing and reads as
''' DateTime.MinValue until it is set.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class UserInfo

    ''' <summary>
    ''' A String rather than a number, so leading zeros, letters or separators pass through
    ''' unchanged in both directions.
    ''' </summary>
    Private kundennummerField As String

    Private payToField As Date

    Private licenseTypeField As ClientTyp

    Public Property Kundennummer() As String
        Get
            Return Me.kundennummerField
        End Get
        Set
            Me.kundennummerField = value
        End Set
    End Property

    Public Property PayTo() As Date
        Get
            Return Me.payToField
        End Get
        Set
            Me.payToField = value
        End Set
    End Property

    Public Property LicenseType() As ClientTyp
        Get
            Return Me.licenseTypeField
        End Get
        Set
            Me.licenseTypeField = value
        End Set
    End Property
End Class

''' <summary>
''' Car holds an array of these. Land, Vorwahl and Nummer are Strings kept as entered, so spacing
''' and leading zeros reach the other side untouched.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class TelefonItem

    Private typField As TelefonType

    Private landField As String

    Private vorwahlField As String

    Private nummerField As String

    ''' <summary>
    ''' Typed Object, so XmlSerializer writes it with an xsi:type attribute. Assigning a class type
    ''' the serializer was not told about makes serialization throw InvalidOperationException. If
    ''' Owner points back to the Car that holds this item, the serializer detects the circular
    ''' reference and also throws.
    ''' </summary>
    Private ownerField As Object

    Public Property Typ() As TelefonType
        Get
            Return Me.typField
        End Get
        Set
            Me.typField = value
        End Set
    End Property

    Public Property Land() As String
        Get
            Return Me.landField
        End Get
        Set
            Me.landField = value
        End Set
    End Property

    Public Property Vorwahl() As String
        Get
            Return Me.vorwahlField
        End Get
        Set
            Me.vorwahlField = value
        End Set
    End Property

    Public Property Nummer() As String
        Get
            Return Me.nummerField
        End Get
        Set
            Me.nummerField = value
        End Set
    End Property

    Public Property Owner() As Object
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
End Class

''' <summary>
''' Six Strings with no checks. Car reaches one through Adresse, which stays Nothing until assigned,
''' so Adresse.Ort on a fresh Car throws NullReferenceException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class AdresseItem

    Private nameField As String

    Private landKennungField As String

    ''' <summary>
    ''' Kept as a String, so a value such as "01067" keeps its leading zero, which a numeric type
    ''' would drop.
    ''' </summary>
    Private pLZField As String

    Private strasseField As String

    Private ortField As String

    Private emailAdresseField As String

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property

    Public Property LandKennung() As String
        Get
            Return Me.landKennungField
        End Get
        Set
            Me.landKennungField = value
        End Set
    End Property

    Public Property PLZ() As String
        Get
            Return Me.pLZField
        End Get
        Set
            Me.pLZField = value
        End Set
    End Property

    Public Property Strasse() As String
        Get
            Return Me.strasseField
        End Get
        Set
            Me.strasseField = value
        End Set
    End Property

    Public Property Ort() As String
        Get
            Return Me.ortField
        End Get
        Set
            Me.ortField = value
        End Set
    End Property

    Public Property EmailAdresse() As String
        Get
            Return Me.emailAdresseField
        End Get
        Set
            Me.emailAdresseField = value
        End Set
    End Property
End Class

''' <summary>
''' Car's Farbe is one of these, whereas FilterItem keeps Farbe as a String array plus a separate
''' FarbeMetallic Boolean. Moving between the two shapes means splitting or joining these values in
''' caller code.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class ColorItem

    Private farbeField As String

    Private mettalicField As Boolean

    Public Property Farbe() As String
        Get
            Return Me.farbeField
        End Get
        Set
            Me.farbeField = value
        End Set
    End Property

    ''' <summary>
    ''' The element is named exactly Mettalic, while FilterItem uses FarbeMetallic. Changing either
    ''' spelling changes the XML contract on that side only.
    ''' </summary>
    Public Property Mettalic() As Boolean
        Get
            Return Me.mettalicField
        End Get
        Set
            Me.mettalicField = value
        End Set
    End Property
End Class

''' <summary>
''' The largest record here, mixing Strings, Integers, Decimals, Dates, enums and the nested
''' ColorItem, AdresseItem, TelefonItem array and FirstRegistrationItem. Like the rest, it only
''' stores values: no property is computed from another, for example AlterPreis from Preis or
''' CountSold from CountAvailableCars.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class Car

    Private idField As Long

    Private quelleField As String

    Private httpLinkField As String

    Private datumField As Date

    Private kategorieField As String

    Private herstellerField As String

    Private modellField As String

    ''' <summary>
    ''' A single Integer, while FilterItem.Preis holds Integer Von and Bis bounds, so comparing them
    ''' needs no conversion.
    ''' </summary>
    Private preisField As Integer

    Private währungField As String

    Private doorsField As EnumDoors

    Private mwSt_AusweisbarField As Boolean

    Private farbeField As ColorItem

    Private beschreibungField As String

    Private besonderheitenStringField As String

    Private sellerTypeField As EnumSellerType

    ''' <summary>
    ''' A nested object that is Nothing until assigned, so Erstzulassung.Jahr on a fresh Car throws
    ''' NullReferenceException.
    ''' </summary>
    Private erstzulassungField As FirstRegistrationItem

    Private kilometerstandField As Integer

    Private leistungField As Integer

    Private adresseField As AdresseItem

    ''' <summary>
    ''' Nothing when the element is absent from the XML, so iterate only after a Nothing check. Each
    ''' TelefonItem is written as its own child element.
    ''' </summary>
    Private telefonField() As TelefonItem

    Private händlerHomepageField As String

    Private kraftstoffField As String

    Private aktualisiertField As Boolean

    ''' <summary>
    ''' An Integer defaulting to 0, kept independently of preisField. The class does not compare
    ''' them or compute a difference, so 15000 and 14000 yield 1000 only if a caller subtracts.
    ''' </summary>
    Private alterPreisField As Integer

    Private besonderheitenGeändertField As Boolean

    Private imageUrlField() As String

    Private previewImageUrlField As String

    ''' <summary>
    ''' Decimal here, but Integer bounds in FilterItem's VonBis. If converted with CInt, VB rounds
    ''' halves to even, so 1598.5 becomes 1598 and 1599.5 becomes 1600.
    ''' </summary>
    Private hubraumField As Decimal

    Private schadstoffklasseField As EnumSchadstoffklasse

    ''' <summary>
    ''' Decimals are written through XmlConvert in invariant form, so 5.4 appears as 5.4 with a dot
    ''' whatever the thread culture. Text using a comma as the decimal separator fails to parse on
    ''' read. The same holds for the three Decimal fields that follow.
    ''' </summary>
    Private kraftstoffKombiniertField As Decimal

    Private kraftstoffinnerortsField As Decimal

    Private kraftstoffaußerortsField As Decimal

    Private cO2KombiniertField As Decimal

    Private umweltplaketteField As EnumUmweltplakette

    Private innenausstattungField As String

    Private innenausstattungFarbeField As String

    ''' <summary>
    ''' A Byte holds 0 to 255. Assigning an Integer such as 300 raises OverflowException under VB's
    ''' default overflow checking, while FilterItem's Seats bounds are Integers without that limit.
    ''' </summary>
    Private numberOfSeatsField As Byte

    Private numberField As String

    Private hSNField As String

    Private tSNField As String

    Private schwackeField As String

    Private vINField As String

    ''' <summary>
    ''' A Date value type, so it is never Nothing. When unset it reads as DateTime.MinValue and is
    ''' still written, and both ends must agree on how to treat that value.
    ''' </summary>
    Private verkauftField As Date

    ''' <summary>
    ''' The same BooleanBesonderheiten type as FilterItem.Besonderheiten. besonderheitenStringField
    ''' holds separate text, and the class never syncs the two.
    ''' </summary>
    Private besonderheitenField As BooleanBesonderheiten

    Private transmissionField As EnumTransmission

    Private airConditionerField As EnumAirConditioner

    Private vehicleMainTypeField As EnumVehicleMainType

    Private typeOfVehicleField As EnumTypeOfVehicle

    Private countSoldField As Integer

    Private countAvailableCarsField As Integer

    ''' <summary>
    ''' Sits beside ownRatingTotalField, but nothing here copies the current rating into this field
    ''' when it changes, so keeping both meaningful is up to the caller.
    ''' </summary>
    Private oldOwnRatingTotalField As Single

    Private ownRatingTotalField As Single

    Private ownCarPositionField As Integer

    ''' <summary>
    ''' Only stored and returned; nothing in this class computes or checks it.
    ''' </summary>
    Private previewPageHashField As String

    Private vorbesitzerField As Integer

    Private isUnfallField As Boolean

    Public Property ID() As Long
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property

    Public Property Quelle() As String
        Get
            Return Me.quelleField
        End Get
        Set
            Me.quelleField = value
        End Set
    End Property

    Public Property HttpLink() As String
        Get
            Return Me.httpLinkField
        End Get
        Set
            Me.httpLinkField = value
        End Set
    End Property

    Public Property Datum() As Date
        Get
            Return Me.datumField
        End Get
        Set
            Me.datumField = value
        End Set
    End Property

    Public Property Kategorie() As String
        Get
            Return Me.kategorieField
        End Get
        Set
            Me.kategorieField = value
        End Set
    End Property

    Public Property Hersteller() As String
        Get
            Return Me.herstellerField
        End Get
        Set
            Me.herstellerField = value
        End Set
    End Property

    Public Property Modell() As String
        Get
            Return Me.modellField
        End Get
        Set
            Me.modellField = value
        End Set
    End Property

    Public Property Preis() As Integer
        Get
            Return Me.preisField
        End Get
        Set
            Me.preisField = value
        End Set
    End Property

    Public Property Währung() As String
        Get
            Return Me.währungField
        End Get
        Set
            Me.währungField = value
        End Set
    End Property

    Public Property Doors() As EnumDoors
        Get
            Return Me.doorsField
        End Get
        Set
            Me.doorsField = value
        End Set
    End Property

    Public Property MwSt_Ausweisbar() As Boolean
        Get
            Return Me.mwSt_AusweisbarField
        End Get
        Set
            Me.mwSt_AusweisbarField = value
        End Set
    End Property

    Public Property Farbe() As ColorItem
        Get
            Return Me.farbeField
        End Get
        Set
            Me.farbeField = value
        End Set
    End Property

    Public Property Beschreibung() As String
        Get
            Return Me.beschreibungField
        End Get
        Set
            Me.beschreibungField = value
        End Set
    End Property

    Public Property BesonderheitenString() As String
        Get
            Return Me.besonderheitenStringField
        End Get
        Set
            Me.besonderheitenStringField = value
        End Set
    End Property

    Public Property SellerType() As EnumSellerType
        Get
            Return Me.sellerTypeField
        End Get
        Set
            Me.sellerTypeField = value
        End Set
    End Property

    Public Property Erstzulassung() As FirstRegistrationItem
        Get
            Return Me.erstzulassungField
        End Get
        Set
            Me.erstzulassungField = value
        End Set
    End Property

    Public Property Kilometerstand() As Integer
        Get
            Return Me.kilometerstandField
        End Get
        Set
            Me.kilometerstandField = value
        End Set
    End Property

    Public Property Leistung() As Integer
        Get
            Return Me.leistungField
        End Get
        Set
            Me.leistungField = value
        End Set
    End Property

    Public Property Adresse() As AdresseItem
        Get
            Return Me.adresseField
        End Get
        Set
            Me.adresseField = value
        End Set
    End Property

    Public Property Telefon() As TelefonItem()
        Get
            Return Me.telefonField
        End Get
        Set
            Me.telefonField = value
        End Set
    End Property

    Public Property HändlerHomepage() As String
        Get
            Return Me.händlerHomepageField
        End Get
        Set
            Me.händlerHomepageField = value
        End Set
    End Property

    Public Property Kraftstoff() As String
        Get
            Return Me.kraftstoffField
        End Get
        Set
            Me.kraftstoffField = value
        End Set
    End Property

    Public Property Aktualisiert() As Boolean
        Get
            Return Me.aktualisiertField
        End Get
        Set
            Me.aktualisiertField = value
        End Set
    End Property

    Public Property AlterPreis() As Integer
        Get
            Return Me.alterPreisField
        End Get
        Set
            Me.alterPreisField = value
        End Set
    End Property

    Public Property BesonderheitenGeändert() As Boolean
        Get
            Return Me.besonderheitenGeändertField
        End Get
        Set
            Me.besonderheitenGeändertField = value
        End Set
    End Property

    Public Property ImageUrl() As String()
        Get
            Return Me.imageUrlField
        End Get
        Set
            Me.imageUrlField = value
        End Set
    End Property

    Public Property PreviewImageUrl() As String
        Get
            Return Me.previewImageUrlField
        End Get
        Set
            Me.previewImageUrlField = value
        End Set
    End Property

    Public Property Hubraum() As Decimal
        Get
            Return Me.hubraumField
        End Get
        Set
            Me.hubraumField = value
        End Set
    End Property

    Public Property Schadstoffklasse() As EnumSchadstoffklasse
        Get
            Return Me.schadstoffklasseField
        End Get
        Set
            Me.schadstoffklasseField = value
        End Set
    End Property

    Public Property KraftstoffKombiniert() As Decimal
        Get
            Return Me.kraftstoffKombiniertField
        End Get
        Set
            Me.kraftstoffKombiniertField = value
        End Set
    End Property

    Public Property Kraftstoffinnerorts() As Decimal
        Get
            Return Me.kraftstoffinnerortsField
        End Get
        Set
            Me.kraftstoffinnerortsField = value
        End Set
    End Property

    Public Property Kraftstoffaußerorts() As Decimal
        Get
            Return Me.kraftstoffaußerortsField
        End Get
        Set
            Me.kraftstoffaußerortsField = value
        End Set
    End Property

    Public Property CO2Kombiniert() As Decimal
        Get
            Return Me.cO2KombiniertField
        End Get
        Set
            Me.cO2KombiniertField = value
        End Set
    End Property

    Public Property Umweltplakette() As EnumUmweltplakette
        Get
            Return Me.umweltplaketteField
        End Get
        Set
            Me.umweltplaketteField = value
        End Set
    End Property

    Public Property Innenausstattung() As String
        Get
            Return Me.innenausstattungField
        End Get
        Set
            Me.innenausstattungField = value
        End Set
    End Property

    Public Property InnenausstattungFarbe() As String
        Get
            Return Me.innenausstattungFarbeField
        End Get
        Set
            Me.innenausstattungFarbeField = value
        End Set
    End Property

    Public Property NumberOfSeats() As Byte
        Get
            Return Me.numberOfSeatsField
        End Get
        Set
            Me.numberOfSeatsField = value
        End Set
    End Property

    Public Property Number() As String
        Get
            Return Me.numberField
        End Get
        Set
            Me.numberField = value
        End Set
    End Property

    Public Property HSN() As String
        Get
            Return Me.hSNField
        End Get
        Set
            Me.hSNField = value
        End Set
    End Property

    Public Property TSN() As String
        Get
            Return Me.tSNField
        End Get
        Set
            Me.tSNField = value
        End Set
    End Property

    Public Property Schwacke() As String
        Get
            Return Me.schwackeField
        End Get
        Set
            Me.schwackeField = value
        End Set
    End Property

    Public Property VIN() As String
        Get
            Return Me.vINField
        End Get
        Set
            Me.vINField = value
        End Set
    End Property

    Public Property Verkauft() As Date
        Get
            Return Me.verkauftField
        End Get
        Set
            Me.verkauftField = value
        End Set
    End Property

    Public Property Besonderheiten() As BooleanBesonderheiten
        Get
            Return Me.besonderheitenField
        End Get
        Set
            Me.besonderheitenField = value
        End Set
    End Property

    Public Property Transmission() As EnumTransmission
        Get
            Return Me.transmissionField
        End Get
        Set
            Me.transmissionField = value
        End Set
    End Property

    Public Property AirConditioner() As EnumAirConditioner
        Get
            Return Me.airConditionerField
        End Get
        Set
            Me.airConditionerField = value
        End Set
    End Property

    Public Property VehicleMainType() As EnumVehicleMainType
        Get
            Return Me.vehicleMainTypeField
        End Get
        Set
            Me.vehicleMainTypeField = value
        End Set
    End Property

    Public Property TypeOfVehicle() As EnumTypeOfVehicle
        Get
            Return Me.typeOfVehicleField
        End Get
        Set
            Me.typeOfVehicleField = value
        End Set
    End Property

    Public Property CountSold() As Integer
        Get
            Return Me.countSoldField
        End Get
        Set
            Me.countSoldField = value
        End Set
    End Property

    Public Property CountAvailableCars() As Integer
        Get
            Return Me.countAvailableCarsField
        End Get
        Set
            Me.countAvailableCarsField = value
        End Set
    End Property

    Public Property OldOwnRatingTotal() As Single
        Get
            Return Me.oldOwnRatingTotalField
        End Get
        Set
            Me.oldOwnRatingTotalField = value
        End Set
    End Property

    Public Property OwnRatingTotal() As Single
        Get
            Return Me.ownRatingTotalField
        End Get
        Set
            Me.ownRatingTotalField = value
        End Set
    End Property

    Public Property OwnCarPosition() As Integer
        Get
            Return Me.ownCarPositionField
        End Get
        Set
            Me.ownCarPositionField = value
        End Set
    End Property

    Public Property PreviewPageHash() As String
        Get
            Return Me.previewPageHashField
        End Get
        Set
            Me.previewPageHashField = value
        End Set
    End Property

    Public Property Vorbesitzer() As Integer
        Get
            Return Me.vorbesitzerField
        End Get
        Set
            Me.vorbesitzerField = value
        End Set
    End Property

    Public Property IsUnfall() As Boolean
        Get
            Return Me.isUnfallField
        End Get
        Set
            Me.isUnfallField = value
        End Set
    End Property
End Class

''' <summary>
''' Two Shorts with a range of -32768 to 32767 and no check of their own, so a Monat of 13, or the
''' default 0, is stored and serialized unchanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="smdApi.fenvonix.net.ServerMobileDevice")>  _
Public Class FirstRegistrationItem

    Private monatField As Short

    Private jahrField As Short

    Public Property Monat() As Short
        Get
            Return Me.monatField
        End Get
        Set
            Me.monatField = value
        End Set
    End Property

    Public Property Jahr() As Short
        Get
            Return Me.jahrField
        End Get
        Set
            Me.jahrField = value
        End Set
    End Property
End Class
