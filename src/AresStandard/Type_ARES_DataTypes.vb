' Defines plain data classes that the .NET XmlSerializer maps to and from XML elements and
' attributes, each class bound to an XML namespace by its XmlType attribute. Every property only
' reads or writes its private backing field, with no checks, so the shape of the XML is set
' entirely by the attributes on the members. Optional value-typed members come with an XmlIgnore'd
' companion ending in Specified: a caller must set it True before serializing for the value to
' appear, and the serializer sets it True when it reads that node. Objects nest by reference:
' dotaz holds a klicove_polozky, identifikace holds a fyzicka_osoba and two adresa_ARES,
' fyzicka_osoba holds an adresa_ARES array, adresa_ARES holds an adresa_UIR, and pravni_forma
' holds a textType array.
Option Strict Off
Option Explicit On

Imports System.Diagnostics
Imports System.Web.Services
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace AresStandard
''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request/v_1.0.1")> _
Public Class dotaz

    ''' <summary>
    ''' Assigns the same values that the DefaultValue attributes on Max_pocet, Diakritika, Aktivni
    ''' and Adr_puv declare. XmlSerializer leaves out a member whose value equals its DefaultValue.
    ''' When reading, it does not touch members that are missing from the XML, so they keep what
    ''' this constructor set. Writing and reading agree only while these two sets of values match.
    ''' Change one without the other and an element that was left out because it matched the
    ''' attribute will read back as the constructor's differing value.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Example: a new dotaz serializes with no Max_pocet element at all. After Max_pocet = 25
        ' the element appears holding 25, and reading XML without the element yields 10 again.
        Me.max_pocetField = 10
        Me.diakritikaField = True
        Me.aktivniField = True
        ' False is already the Boolean default, so this assignment changes nothing at run time; it
        ' keeps the pairing with DefaultValue(false) visible next to the other three.
        Me.adr_puvField = False
    End Sub

    '''<remarks/>
    Public Property Pomocne_ID() As Integer
        Get
            ' Integer with no Specified companion, so it is written on every serialization, as 0
            ' when never set. The class is marked DebuggerStepThrough, so step-into in the
            ' debugger passes over accessors like this one.
            Return Me.pomocne_IDField
        End Get
        Set(value As Integer)
            Me.pomocne_IDField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Typ_vyhledani() As ares_vyber_typ
        Get
            Return Me.typ_vyhledaniField
        End Get
        Set(value As ares_vyber_typ)
            Me.typ_vyhledaniField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Klicove_polozky() As klicove_polozky
        Get
            ' Holds the nested object by reference; the serializer writes it as a child element
            ' with its own string members, or omits the element when this is Nothing. After
            ' reading, it is Nothing if the XML had no such element.
            Return Me.klicove_polozkyField
        End Get
        Set(value As klicove_polozky)
            Me.klicove_polozkyField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Nazev_obce() As String
        Get
            ' A Nothing string is left out of the XML, while an empty string is written as an
            ' empty element, so the two read back differently.
            Return Me.nazev_obceField
        End Get
        Set(value As String)
            Me.nazev_obceField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Pravni_forma() As Short
        Get
            ' Written only while Pravni_formaSpecified is True. Example: setting Pravni_forma = 5
            ' alone produces no element; adding Pravni_formaSpecified = True makes the element
            ' appear with 5.
            Return Me.pravni_formaField
        End Get
        Set(value As Short)
            Me.pravni_formaField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Pravni_formaSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML itself; the serializer only consults it on
            ' write and sets it on read, when the Pravni_forma element is present.
            Return Me.pravni_formaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.pravni_formaFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")> _
    Public Property Datum_platnosti() As Date
        Get
            ' Mapped to xs:date, so only the date part is written; any time of day is dropped and
            ' reads back as midnight. Written only when Datum_platnostiSpecified is True.
            Return Me.datum_platnostiField
        End Get
        Set(value As Date)
            Me.datum_platnostiField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Datum_platnostiSpecified() As Boolean
        Get
            ' Date is a value type and can never be Nothing, so this flag is the only way to tell
            ' an absent date from Date's default value after reading.
            Return Me.datum_platnostiFieldSpecified
        End Get
        Set(value As Boolean)
            Me.datum_platnostiFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property Typ_registru() As typ_registru
        Get
            ' Its type is the one named typ_registru, not the class typ_registru1 further down,
            ' even though that class maps to an XML type also called typ_registru, in a different
            ' XML namespace.
            Return Me.typ_registruField
        End Get
        Set(value As typ_registru)
            Me.typ_registruField = value
        End Set
    End Property

    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(10)> _
    Public Property Max_pocet() As Integer
        Get
            ' The setter accepts any Integer, including zero or negatives, and the serializer
            ' writes it unchanged; only the value 10 is suppressed because it equals the
            ' DefaultValue.
            Return Me.max_pocetField
        End Get
        Set(value As Integer)
            Me.max_pocetField = value
        End Set
    End Property

    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(true)> _
    Public Property Diakritika() As Boolean
        Get
            ' With DefaultValue(true), only False ever reaches the XML; a missing element leaves
            ' the constructor's True in place after reading.
            Return Me.diakritikaField
        End Get
        Set(value As Boolean)
            Me.diakritikaField = value
        End Set
    End Property

    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(true)> _
    Public Property Aktivni() As Boolean
        Get
            ' Same default handling as Diakritika: True is left out when writing, and an absent
            ' element reads back as True.
            Return Me.aktivniField
        End Get
        Set(value As Boolean)
            Me.aktivniField = value
        End Set
    End Property

    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false)> _
    Public Property Adr_puv() As Boolean
        Get
            ' Only True is written. The name matches identifikace.Adr_puv, but that member holds
            ' an address object, while this one is a Boolean.
            Return Me.adr_puvField
        End Get
        Set(value As Boolean)
            Me.adr_puvField = value
        End Set
    End Property

    ''' <summary>
    ''' Backing fields are private and carry no serializer attributes; the Serializable mark lets
    ''' runtime serialization copy them as they are, including the Specified flags.
    ''' </summary>
    Private pomocne_IDField As Integer

    Private typ_vyhledaniField As ares_vyber_typ

    Private klicove_polozkyField As klicove_polozky

    Private nazev_obceField As String

    Private pravni_formaField As Short

    ''' <summary>
    ''' Starts False, so a new dotaz leaves out Pravni_forma until a caller sets this True.
    ''' </summary>
    Private pravni_formaFieldSpecified As Boolean

    Private datum_platnostiField As Date

    ''' <summary>
    ''' Starts False, so Datum_platnosti stays out of the XML until this is set.
    ''' </summary>
    Private datum_platnostiFieldSpecified As Boolean

    Private typ_registruField As typ_registru

    ''' <summary>
    ''' Starts at 10 through the constructor, not at Integer's default 0.
    ''' </summary>
    Private max_pocetField As Integer

    Private diakritikaField As Boolean

    Private aktivniField As Boolean

    Private adr_puvField As Boolean
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request/v_1.0.1")> _
Public Class klicove_polozky

    '''<remarks/>
    Public Property ICO() As String
        Get
            ' Each of the three keys is an independent string that is omitted when Nothing;
            ' nothing here requires exactly one, or at least one, to be set.
            Return Me.iCOField
        End Get
        Set(value As String)
            ' Stored as text, so leading zeros and any formatting in the value are written exactly
            ' as given.
            Me.iCOField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Rodne_cislo() As String
        Get
            ' No format or length check happens on set; whatever text is assigned is what the
            ' serializer emits.
            Return Me.rodne_cisloField
        End Get
        Set(value As String)
            Me.rodne_cisloField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Obchodni_firma() As String
        Get
            ' Same rule as the other keys: Nothing means no element, and an empty string means an
            ' empty element.
            Return Me.obchodni_firmaField
        End Get
        Set(value As String)
            Me.obchodni_firmaField = value
        End Set
    End Property

    Private iCOField As String

    Private rodne_cisloField As String

    Private obchodni_firmaField As String
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")> _
Public Class chybova_odpoved

    '''<remarks/>
    Public Property faultcode() As String
        Get
            ' No XmlElement name is given, so the serializer uses the property name itself, in
            ' this lowercase spelling, as the element name. Renaming the property changes the XML
            ' it reads and writes. The same holds for every property in this file that lacks an
            ' explicit name.
            Return Me.faultcodeField
        End Get
        Set(value As String)
            Me.faultcodeField = value
        End Set
    End Property

    '''<remarks/>
    Public Property faultstring() As String
        Get
            ' Both members stay Nothing after reading XML that lacks the corresponding element, so
            ' callers should test for Nothing before using them.
            Return Me.faultstringField
        End Get
        Set(value As String)
            Me.faultstringField = value
        End Set
    End Property

    Private faultcodeField As String

    Private faultstringField As String
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/uvis_datatypes/v_1.0.1")> _
Public Class adresa_UIR

    '''<remarks/>
    Public Property Kod_oblasti() As String
        Get
            ' Codes in this class are kept as strings, so they pass through the serializer without
            ' being parsed into numbers and keep any leading zeros.
            Return Me.kod_oblastiField
        End Get
        Set(value As String)
            Me.kod_oblastiField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Kod_kraje() As String
        Get
            Return Me.kod_krajeField
        End Get
        Set(value As String)
            Me.kod_krajeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
    Public Property Kod_okresu() As String
        Get
            ' The property is a String while the XML data type is integer; the value is held as
            ' text, so no .NET integer range limits it. Callers must still supply digit text for
            ' the output to match that XML type.
            Return Me.kod_okresuField
        End Get
        Set(value As String)
            Me.kod_okresuField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Kod_obce() As String
        Get
            Return Me.kod_obceField
        End Get
        Set(value As String)
            Me.kod_obceField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Kod_pobvod() As String
        Get
            Return Me.kod_pobvodField
        End Get
        Set(value As String)
            Me.kod_pobvodField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Kod_sobvod() As String
        Get
            Return Me.kod_sobvodField
        End Get
        Set(value As String)
            Me.kod_sobvodField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Kod_nobvod() As String
        Get
            Return Me.kod_nobvodField
        End Get
        Set(value As String)
            Me.kod_nobvodField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Kod_casti_obce() As String
        Get
            Return Me.kod_casti_obceField
        End Get
        Set(value As String)
            Me.kod_casti_obceField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Kod_mestske_casti() As String
        Get
            Return Me.kod_mestske_castiField
        End Get
        Set(value As String)
            Me.kod_mestske_castiField = value
        End Set
    End Property

    '''<remarks/>
    Public Property PSC() As String
        Get
            ' Kept as text, in contrast to the ULong pcd attribute on adresa_ARES.
            Return Me.pSCField
        End Get
        Set(value As String)
            Me.pSCField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Kod_ulice() As String
        Get
            Return Me.kod_uliceField
        End Get
        Set(value As String)
            Me.kod_uliceField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Cislo_domovni() As Integer
        Get
            ' Written only when Cislo_domovniSpecified is True. Example: value 0 with the flag
            ' False gives no element; with the flag True the element is written with 0.
            Return Me.cislo_domovniField
        End Get
        Set(value As Integer)
            Me.cislo_domovniField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cislo_domovniSpecified() As Boolean
        Get
            ' Integer cannot be Nothing, so this flag is what separates a missing number from a
            ' real 0 after reading.
            Return Me.cislo_domovniFieldSpecified
        End Get
        Set(value As Boolean)
            Me.cislo_domovniFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property Typ_cislo_domovni() As SByte
        Get
            ' SByte is a signed 8-bit number, limited to the range -128 to 127; XML text outside
            ' that range makes deserialization fail.
            Return Me.typ_cislo_domovniField
        End Get
        Set(value As SByte)
            Me.typ_cislo_domovniField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Typ_cislo_domovniSpecified() As Boolean
        Get
            ' Without this flag set, Typ_cislo_domovni is never written, whatever value it holds.
            Return Me.typ_cislo_domovniFieldSpecified
        End Get
        Set(value As Boolean)
            Me.typ_cislo_domovniFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property Cislo_orientacni() As String
        Get
            ' A string here while Cislo_domovni is an Integer, so this member may hold characters
            ' other than digits; Pism_cislo_orientacni is a separate string element.
            Return Me.cislo_orientacniField
        End Get
        Set(value As String)
            Me.cislo_orientacniField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Pism_cislo_orientacni() As String
        Get
            Return Me.pism_cislo_orientacniField
        End Get
        Set(value As String)
            Me.pism_cislo_orientacniField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Kod_adresy() As String
        Get
            Return Me.kod_adresyField
        End Get
        Set(value As String)
            Me.kod_adresyField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Kod_objektu() As String
        Get
            Return Me.kod_objektuField
        End Get
        Set(value As String)
            Me.kod_objektuField = value
        End Set
    End Property

    '''<remarks/>
    Public Property PCD() As String
        Get
            ' Written as a string child element; adresa_ARES has a member spelled pcd that is
            ' instead an unsigned 64-bit XML attribute, so the two are not interchangeable.
            Return Me.pCDField
        End Get
        Set(value As String)
            Me.pCDField = value
        End Set
    End Property

    Private kod_oblastiField As String

    Private kod_krajeField As String

    Private kod_okresuField As String

    Private kod_obceField As String

    Private kod_pobvodField As String

    Private kod_sobvodField As String

    Private kod_nobvodField As String

    Private kod_casti_obceField As String

    Private kod_mestske_castiField As String

    Private pSCField As String

    Private kod_uliceField As String

    ''' <summary>
    ''' Defaults to 0 and is only meaningful together with cislo_domovniFieldSpecified.
    ''' </summary>
    Private cislo_domovniField As Integer

    Private cislo_domovniFieldSpecified As Boolean

    ''' <summary>
    ''' Defaults to 0 and is only meaningful together with typ_cislo_domovniFieldSpecified.
    ''' </summary>
    Private typ_cislo_domovniField As SByte

    Private typ_cislo_domovniFieldSpecified As Boolean

    Private cislo_orientacniField As String

    Private pism_cislo_orientacniField As String

    Private kod_adresyField As String

    Private kod_objektuField As String

    Private pCDField As String
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")> _
Public Class adresa_ARES

    '''<remarks/>
    Public Property ID_adresy() As String
        Get
            ' The string members from here through Adresa_textem become child elements, each
            ' omitted when Nothing. The members from dod onward are declared as XML attributes of
            ' the adresa_ARES element.
            Return Me.iD_adresyField
        End Get
        Set(value As String)
            Me.iD_adresyField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Kod_statu() As String
        Get
            Return Me.kod_statuField
        End Get
        Set(value As String)
            Me.kod_statuField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Nazev_statu() As String
        Get
            Return Me.nazev_statuField
        End Get
        Set(value As String)
            Me.nazev_statuField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Nazev_oblasti() As String
        Get
            Return Me.nazev_oblastiField
        End Get
        Set(value As String)
            Me.nazev_oblastiField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Nazev_kraje() As String
        Get
            Return Me.nazev_krajeField
        End Get
        Set(value As String)
            Me.nazev_krajeField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Nazev_okresu() As String
        Get
            Return Me.nazev_okresuField
        End Get
        Set(value As String)
            Me.nazev_okresuField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Nazev_obce() As String
        Get
            Return Me.nazev_obceField
        End Get
        Set(value As String)
            Me.nazev_obceField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Nazev_pobvodu() As String
        Get
            Return Me.nazev_pobvoduField
        End Get
        Set(value As String)
            Me.nazev_pobvoduField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Nazev_casti_obce() As String
        Get
            Return Me.nazev_casti_obceField
        End Get
        Set(value As String)
            Me.nazev_casti_obceField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Nazev_mestske_casti() As String
        Get
            Return Me.nazev_mestske_castiField
        End Get
        Set(value As String)
            Me.nazev_mestske_castiField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Nazev_ulice() As String
        Get
            Return Me.nazev_uliceField
        End Get
        Set(value As String)
            Me.nazev_uliceField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Cislo_domovni() As Integer
        Get
            ' Uses the same Specified pairing as adresa_UIR.Cislo_domovni; a caller copying
            ' between the two classes must copy the flag as well as the number.
            Return Me.cislo_domovniField
        End Get
        Set(value As Integer)
            Me.cislo_domovniField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cislo_domovniSpecified() As Boolean
        Get
            Return Me.cislo_domovniFieldSpecified
        End Get
        Set(value As Boolean)
            Me.cislo_domovniFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property Typ_cislo_domovni() As SByte
        Get
            Return Me.typ_cislo_domovniField
        End Get
        Set(value As SByte)
            Me.typ_cislo_domovniField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Typ_cislo_domovniSpecified() As Boolean
        Get
            ' Starts False, so Typ_cislo_domovni is left out until a caller sets it.
            Return Me.typ_cislo_domovniFieldSpecified
        End Get
        Set(value As Boolean)
            Me.typ_cislo_domovniFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property Cislo_orientacni() As String
        Get
            Return Me.cislo_orientacniField
        End Get
        Set(value As String)
            Me.cislo_orientacniField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Cislo_do_adresy() As String
        Get
            Return Me.cislo_do_adresyField
        End Get
        Set(value As String)
            Me.cislo_do_adresyField = value
        End Set
    End Property

    '''<remarks/>
    Public Property PSC() As String
        Get
            ' A Nothing PSC and a Nothing Zahr_PSC both produce no element; nothing here requires
            ' one of them to be present.
            Return Me.pSCField
        End Get
        Set(value As String)
            Me.pSCField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Zahr_PSC() As String
        Get
            Return Me.zahr_PSCField
        End Get
        Set(value As String)
            Me.zahr_PSCField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Adresa_textem() As String
        Get
            Return Me.adresa_textemField
        End Get
        Set(value As String)
            Me.adresa_textemField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Adresa_UIR() As adresa_UIR
        Get
            ' Stores the nested object by reference. If one instance is assigned to two addresses,
            ' the serializer writes its content twice, while changes made through either address
            ' show in both.
            Return Me.adresa_UIRField
        End Get
        Set(value As adresa_UIR)
            Me.adresa_UIRField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property dod() As Date
        Get
            ' XmlAttribute with DataType date: written as an attribute holding only the date, and
            ' only when dodSpecified is True.
            Return Me.dodField
        End Get
        Set(value As Date)
            Me.dodField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dodSpecified() As Boolean
        Get
            Return Me.dodFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dodFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property ddo() As Date
        Get
            ' No check compares ddo with dod; the setter accepts any order, and both are emitted
            ' as given.
            Return Me.ddoField
        End Get
        Set(value As Date)
            Me.ddoField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ddoSpecified() As Boolean
        Get
            Return Me.ddoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.ddoFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property zdroj() As zdroj_type
        Get
            ' Written as an attribute only when zdrojSpecified is True; an unset flag drops it
            ' even if a value was assigned.
            Return Me.zdrojField
        End Get
        Set(value As zdroj_type)
            Me.zdrojField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property zdrojSpecified() As Boolean
        Get
            Return Me.zdrojFieldSpecified
        End Get
        Set(value As Boolean)
            Me.zdrojFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property kvadres() As Short
        Get
            ' Short attribute; a value outside the 16-bit signed range in incoming XML makes
            ' deserialization fail.
            Return Me.kvadresField
        End Get
        Set(value As Short)
            Me.kvadresField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property kvadresSpecified() As Boolean
        Get
            Return Me.kvadresFieldSpecified
        End Get
        Set(value As Boolean)
            Me.kvadresFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property uiradr() As ULong
        Get
            ' ULong is unsigned, so a negative or non-numeric attribute in incoming XML makes
            ' deserialization fail, rather than yielding 0.
            Return Me.uiradrField
        End Get
        Set(value As ULong)
            Me.uiradrField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property uiradrSpecified() As Boolean
        Get
            ' Starts False, so uiradr is never written until a caller sets this.
            Return Me.uiradrFieldSpecified
        End Get
        Set(value As Boolean)
            Me.uiradrFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property pcd() As ULong
        Get
            ' Same unsigned rules as uiradr. This attribute sits beside the element members and
            ' does not replace adresa_UIR.PCD.
            Return Me.pcdField
        End Get
        Set(value As ULong)
            Me.pcdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property pcdSpecified() As Boolean
        Get
            Return Me.pcdFieldSpecified
        End Get
        Set(value As Boolean)
            Me.pcdFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Element-backed string fields start as Nothing, which the serializer treats as absent.
    ''' </summary>
    Private iD_adresyField As String

    Private kod_statuField As String

    Private nazev_statuField As String

    Private nazev_oblastiField As String

    Private nazev_krajeField As String

    Private nazev_okresuField As String

    Private nazev_obceField As String

    Private nazev_pobvoduField As String

    Private nazev_casti_obceField As String

    Private nazev_mestske_castiField As String

    Private nazev_uliceField As String

    Private cislo_domovniField As Integer

    Private cislo_domovniFieldSpecified As Boolean

    Private typ_cislo_domovniField As SByte

    Private typ_cislo_domovniFieldSpecified As Boolean

    Private cislo_orientacniField As String

    Private cislo_do_adresyField As String

    Private pSCField As String

    Private zahr_PSCField As String

    Private adresa_textemField As String

    ''' <summary>
    ''' Nothing until assigned or read; then it refers to the same adresa_UIR object that was passed
    ''' in or built by the serializer.
    ''' </summary>
    Private adresa_UIRField As adresa_UIR

    ''' <summary>
    ''' Holds Date's default until set, and matters only while dodFieldSpecified is True; the same
    ''' holds for ddoField with its own flag.
    ''' </summary>
    Private dodField As Date

    Private dodFieldSpecified As Boolean

    Private ddoField As Date

    Private ddoFieldSpecified As Boolean

    ''' <summary>
    ''' Valid only together with zdrojFieldSpecified.
    ''' </summary>
    Private zdrojField As zdroj_type

    Private zdrojFieldSpecified As Boolean

    Private kvadresField As Short

    Private kvadresFieldSpecified As Boolean

    ''' <summary>
    ''' Unsigned 64-bit backing value, paired with uiradrFieldSpecified.
    ''' </summary>
    Private uiradrField As ULong

    Private uiradrFieldSpecified As Boolean

    Private pcdField As ULong

    Private pcdFieldSpecified As Boolean
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")> _
Public Class fyzicka_osoba

    '''<remarks/>
    Public Property Titul_pred() As String
        Get
            ' Name strings are independent elements; each is omitted when Nothing, and nothing
            ' links them or requires any to be filled.
            Return Me.titul_predField
        End Get
        Set(value As String)
            Me.titul_predField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Jmeno() As String
        Get
            Return Me.jmenoField
        End Get
        Set(value As String)
            Me.jmenoField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Prijmeni() As String
        Get
            Return Me.prijmeniField
        End Get
        Set(value As String)
            Me.prijmeniField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Titul_za() As String
        Get
            Return Me.titul_zaField
        End Get
        Set(value As String)
            Me.titul_zaField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")> _
    Public Property Datum_narozeni() As Date
        Get
            ' Only the date part survives serialization; written only when Datum_narozeniSpecified
            ' is True.
            Return Me.datum_narozeniField
        End Get
        Set(value As Date)
            Me.datum_narozeniField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Datum_narozeniSpecified() As Boolean
        Get
            ' Distinguishes an absent date from Date's default, which Date alone cannot express.
            Return Me.datum_narozeniFieldSpecified
        End Get
        Set(value As Boolean)
            Me.datum_narozeniFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property Rodne_cislo() As String
        Get
            ' Text with no format check, written as given and omitted when Nothing.
            Return Me.rodne_cisloField
        End Get
        Set(value As String)
            Me.rodne_cisloField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Osoba_textem() As String
        Get
            Return Me.osoba_textemField
        End Get
        Set(value As String)
            Me.osoba_textemField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Bydliste")> _
    Public Property Bydliste() As adresa_ARES()
        Get
            ' With XmlElement on an array, each item is written as its own Bydliste element with
            ' no wrapper element. Nothing or an empty array writes none. On read, the serializer
            ' builds a new array holding the items it found.
            Return Me.bydlisteField
        End Get
        Set(value As adresa_ARES())
            ' The setter stores the caller's array reference itself, and the getter hands back
            ' that same array. Changing an item through either reference changes what this object
            ' will serialize.
            Me.bydlisteField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property dod() As Date
        Get
            ' Date attribute written only with dodSpecified True; the time of day is dropped.
            Return Me.dodField
        End Get
        Set(value As Date)
            Me.dodField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dodSpecified() As Boolean
        Get
            Return Me.dodFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dodFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property ddo() As Date
        Get
            ' Date attribute written only with ddoSpecified True; no ordering against dod is
            ' enforced.
            Return Me.ddoField
        End Get
        Set(value As Date)
            Me.ddoField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ddoSpecified() As Boolean
        Get
            Return Me.ddoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.ddoFieldSpecified = value
        End Set
    End Property

    Private titul_predField As String

    Private jmenoField As String

    Private prijmeniField As String

    Private titul_zaField As String

    Private datum_narozeniField As Date

    Private datum_narozeniFieldSpecified As Boolean

    Private rodne_cisloField As String

    Private osoba_textemField As String

    ''' <summary>
    ''' Holds whatever array reference was last assigned, or Nothing.
    ''' </summary>
    Private bydlisteField() As adresa_ARES

    Private dodField As Date

    Private dodFieldSpecified As Boolean

    Private ddoField As Date

    Private ddoFieldSpecified As Boolean
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_answer/v_1.0.1")> _
Public Class identifikace

    '''<remarks/>
    Public Property Osoba() As fyzicka_osoba
        Get
            ' References to other objects; each is written as a child element, or omitted when
            ' Nothing.
            Return Me.osobaField
        End Get
        Set(value As fyzicka_osoba)
            Me.osobaField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Adresa_ARES() As adresa_ARES
        Get
            ' Adresa_ARES and Adr_puv hold the same class, so their contents serialize
            ' identically, under different element names.
            Return Me.adresa_ARESField
        End Get
        Set(value As adresa_ARES)
            Me.adresa_ARESField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Adr_puv() As adresa_ARES
        Get
            ' An address object here, unlike the Boolean dotaz.Adr_puv of the same name.
            Return Me.adr_puvField
        End Get
        Set(value As adresa_ARES)
            Me.adr_puvField = value
        End Set
    End Property

    Private osobaField As fyzicka_osoba

    Private adresa_ARESField As adresa_ARES

    ''' <summary>
    ''' Starts as Nothing; a caller must check before use after reading XML that lacks this element.
    ''' </summary>
    Private adr_puvField As adresa_ARES
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")> _
Public Class textType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property dod() As Date
        Get
            ' textType maps to an element whose attributes are dod, ddo and zdroj and whose text
            ' content is Value. Example: Value "abc" with dodSpecified True and the other flags
            ' False gives one element with a dod attribute and abc as its content.
            Return Me.dodField
        End Get
        Set(value As Date)
            Me.dodField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dodSpecified() As Boolean
        Get
            Return Me.dodFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dodFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property ddo() As Date
        Get
            ' Written only when ddoSpecified is True.
            Return Me.ddoField
        End Get
        Set(value As Date)
            Me.ddoField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ddoSpecified() As Boolean
        Get
            Return Me.ddoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.ddoFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property zdroj() As zdroj_type
        Get
            ' Written only when zdrojSpecified is True.
            Return Me.zdrojField
        End Get
        Set(value As zdroj_type)
            Me.zdrojField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property zdrojSpecified() As Boolean
        Get
            Return Me.zdrojFieldSpecified
        End Get
        Set(value As Boolean)
            Me.zdrojFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As String
        Get
            ' XmlText makes this the element's inner text instead of a child element; Nothing
            ' gives an element with attributes but no content.
            Return Me.valueField
        End Get
        Set(value As String)
            Me.valueField = value
        End Set
    End Property

    Private dodField As Date

    Private dodFieldSpecified As Boolean

    Private ddoField As Date

    Private ddoFieldSpecified As Boolean

    Private zdrojField As zdroj_type

    Private zdrojFieldSpecified As Boolean

    Private valueField As String
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")> _
Public Class pravni_forma

    '''<remarks/>
    Public Property Kod_PF() As Short
        Get
            ' Short element written only when Kod_PFSpecified is True.
            Return Me.kod_PFField
        End Get
        Set(value As Short)
            Me.kod_PFField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Kod_PFSpecified() As Boolean
        Get
            Return Me.kod_PFFieldSpecified
        End Get
        Set(value As Boolean)
            Me.kod_PFFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property Nazev_PF() As String
        Get
            ' Nothing means no element; an empty string gives an empty element.
            Return Me.nazev_PFField
        End Get
        Set(value As String)
            Me.nazev_PFField = value
        End Set
    End Property

    '''<remarks/>
    Public Property PF_osoba() As pf_osoba
        Get
            ' Written only while PF_osobaSpecified is True; assigning a value alone does not put
            ' it in the XML.
            Return Me.pF_osobaField
        End Get
        Set(value As pf_osoba)
            Me.pF_osobaField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PF_osobaSpecified() As Boolean
        Get
            Return Me.pF_osobaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.pF_osobaFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Text")> _
    Public Property Text() As textType()
        Get
            ' Each textType item becomes its own Text element carrying its attributes and text,
            ' with no wrapper element. The setter keeps the caller's array reference, not a copy.
            Return Me.textField
        End Get
        Set(value As textType())
            Me.textField = value
        End Set
    End Property

    '''<remarks/>
    Public Property TZU_osoba() As tzu_osoba
        Get
            ' Like PF_osoba, kept out of the output unless TZU_osobaSpecified is True.
            Return Me.tZU_osobaField
        End Get
        Set(value As tzu_osoba)
            Me.tZU_osobaField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TZU_osobaSpecified() As Boolean
        Get
            Return Me.tZU_osobaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.tZU_osobaFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property dod() As Date
        Get
            ' Date attribute written only with dodSpecified True.
            Return Me.dodField
        End Get
        Set(value As Date)
            Me.dodField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dodSpecified() As Boolean
        Get
            Return Me.dodFieldSpecified
        End Get
        Set(value As Boolean)
            Me.dodFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property ddo() As Date
        Get
            ' Date attribute written only with ddoSpecified True.
            Return Me.ddoField
        End Get
        Set(value As Date)
            Me.ddoField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ddoSpecified() As Boolean
        Get
            Return Me.ddoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.ddoFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property zdroj() As zdroj_type
        Get
            ' Attribute written only with zdrojSpecified True.
            Return Me.zdrojField
        End Get
        Set(value As zdroj_type)
            Me.zdrojField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property zdrojSpecified() As Boolean
        Get
            Return Me.zdrojFieldSpecified
        End Get
        Set(value As Boolean)
            Me.zdrojFieldSpecified = value
        End Set
    End Property

    Private kod_PFField As Short

    Private kod_PFFieldSpecified As Boolean

    Private nazev_PFField As String

    Private pF_osobaField As pf_osoba

    Private pF_osobaFieldSpecified As Boolean

    ''' <summary>
    ''' Holds the array reference last assigned, or the one the serializer built; Nothing until
    ''' then.
    ''' </summary>
    Private textField() As textType

    Private tZU_osobaField As tzu_osoba

    Private tZU_osobaFieldSpecified As Boolean

    Private dodField As Date

    Private dodFieldSpecified As Boolean

    Private ddoField As Date

    Private ddoFieldSpecified As Boolean

    Private zdrojField As zdroj_type

    Private zdrojFieldSpecified As Boolean
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="typ_registru", [Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")> _
Public Class typ_registru1

    '''<remarks/>
    Public Property Kod() As Integer
        Get
            ' The class name carries a suffix, while the XmlType TypeName maps it to the XML type
            ' typ_registru. The bare name typ_registru refers to a different type, the one used by
            ' dotaz.Typ_registru. Kod has no Specified companion, so it is always written, as 0
            ' when unset.
            Return Me.kodField
        End Get
        Set(value As Integer)
            Me.kodField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Text() As String
        Get
            ' Written as an element named Text, omitted when Nothing.
            Return Me.textField
        End Get
        Set(value As String)
            Me.textField = value
        End Set
    End Property

    Private kodField As Integer

    Private textField As String
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")> _
Public Class shoda_OF

    '''<remarks/>
    Public Property Kod() As Integer
        Get
            ' Same Kod and Text shape as typ_registru1, shoda_RC and shoda_ICO, but a distinct
            ' class. An instance of one cannot be assigned where another is expected, so
            ' conversion means copying both members.
            Return Me.kodField
        End Get
        Set(value As Integer)
            Me.kodField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Text() As String
        Get
            ' Omitted from the XML when Nothing.
            Return Me.textField
        End Get
        Set(value As String)
            Me.textField = value
        End Set
    End Property

    Private kodField As Integer

    Private textField As String
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")> _
Public Class shoda_RC

    '''<remarks/>
    Public Property Kod() As Integer
        Get
            ' Kod is always written, since it has no Specified flag, so 0 can mean either unset or
            ' a real 0.
            Return Me.kodField
        End Get
        Set(value As Integer)
            Me.kodField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Text() As String
        Get
            ' Omitted when Nothing, exactly as in the sibling classes.
            Return Me.textField
        End Get
        Set(value As String)
            Me.textField = value
        End Set
    End Property

    Private kodField As Integer

    Private textField As String
End Class

''' <remarks/>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")> _
Public Class shoda_ICO

    '''<remarks/>
    Public Property Kod() As Integer
        Get
            ' Same layout as shoda_OF and shoda_RC; after reading, Kod is 0 and Text is Nothing
            ' when the XML lacks those elements.
            Return Me.kodField
        End Get
        Set(value As Integer)
            Me.kodField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Text() As String
        Get
            ' Omitted when Nothing; no check ties its content to Kod.
            Return Me.textField
        End Get
        Set(value As String)
            Me.textField = value
        End Set
    End Property

    Private kodField As Integer

    Private textField As String
End Class

End Namespace
