' Defines the objects that XmlSerializer reads and writes for one XML schema namespace: dated text
' entries, activity code lists, registration and court-file details, office details, addresses and
' three enumerations. Container types hold arrays of item types: texty holds textType, nace holds
' kod_nace, okec holds kod_okec and registrace holds spisova_znacka. adresa_ARES nests an
' adresa_UIR, which belongs to a second XML namespace. No type carries logic: each property only
' stores a private field, so all behaviour comes from the serialization attributes. Optional
' value-typed members are paired with an ignored …Specified flag that the serializer checks before
' writing and sets after reading, so callers must set that flag along with the value.
Imports System.Web.Services
Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AresBasic
''' <summary>
''' A list of dated text entries plus its own optional range attributes and source.
''' SerializableAttribute lets runtime serialization copy the private fields, flags included.
''' DebuggerStepThrough makes the debugger step over these plain accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class texty
    
    ''' <summary>
    ''' Nothing and an empty array both produce no T element on write.
    ''' </summary>
    Private tField() As textType
    
    ''' <summary>
    ''' Date is a value type with no null, so an absent attribute still leaves Date.MinValue here.
    ''' Only dodFieldSpecified tells whether the attribute exists.
    ''' </summary>
    Private dodField As Date
    
    ''' <summary>
    ''' Starts False, so a new instance writes no dod attribute even after dod is assigned.
    ''' </summary>
    Private dodFieldSpecified As Boolean
    
    Private ddoField As Date
    
    Private ddoFieldSpecified As Boolean
    
    ''' <summary>
    ''' An enum field starts at its first member, [OR]. The paired flag is therefore the only way to
    ''' tell a real OR from an absent attribute.
    ''' </summary>
    Private zdrojField As zdroj_type
    
    Private zdrojFieldSpecified As Boolean
    
    ''' <summary>
    ''' XmlElement on an array, with no XmlArray, means no wrapper element: each item becomes a
    ''' sibling T element directly inside this element, shaped by textType, in array order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("T")>  _
    Public Property T() As textType()
        Get
            Return Me.tField
        End Get
        Set
            Me.tField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType date makes the serializer write only the calendar date. A time of day set here is
    ''' dropped on write, and a read gives midnight of that day.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property dod() As Date
        Get
            Return Me.dodField
        End Get
        Set
            Me.dodField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer finds it by the name pattern
    ''' member plus Specified, writes dod only when it is True, and sets it True after reading a dod
    ''' attribute. For example, assigning dod alone writes nothing, while assigning dod and setting
    ''' dodSpecified to True writes the attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dodSpecified() As Boolean
        Get
            Return Me.dodFieldSpecified
        End Get
        Set
            Me.dodFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same date-only handling as dod. The two attributes are independent, and nothing here checks
    ''' how they relate to each other.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property ddo() As Date
        Get
            Return Me.ddoField
        End Get
        Set
            Me.ddoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Governs ddo exactly as dodSpecified governs dod.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ddoSpecified() As Boolean
        Get
            Return Me.ddoFieldSpecified
        End Get
        Set
            Me.ddoFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as the enum member name, so zdroj_type.RES becomes the attribute text RES. Text that
    ''' matches no member fails deserialization.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property zdroj() As zdroj_type
        Get
            Return Me.zdrojField
        End Get
        Set
            Me.zdrojField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be True for zdroj to appear. Left False, even a deliberately chosen [OR] is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zdrojSpecified() As Boolean
        Get
            Return Me.zdrojFieldSpecified
        End Get
        Set
            Me.zdrojFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' One T entry: the element's text content plus the same three optional attributes as texty, so
''' each entry can carry its own range and source apart from its container's.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class textType
    
    ''' <summary>
    ''' Unset stays Date.MinValue, as in texty. The flag below decides presence.
    ''' </summary>
    Private dodField As Date
    
    Private dodFieldSpecified As Boolean
    
    Private ddoField As Date
    
    Private ddoFieldSpecified As Boolean
    
    Private zdrojField As zdroj_type
    
    Private zdrojFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the character content of the element. Null leaves the element without text.
    ''' </summary>
    Private valueField As String
    
    ''' <summary>
    ''' Same attribute name as on texty, but each T element carries its own value and flag, with no
    ''' inheritance from the container.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property dod() As Date
        Get
            Return Me.dodField
        End Get
        Set
            Me.dodField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dodSpecified() As Boolean
        Get
            Return Me.dodFieldSpecified
        End Get
        Set
            Me.dodFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property ddo() As Date
        Get
            Return Me.ddoField
        End Get
        Set
            Me.ddoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ddoSpecified() As Boolean
        Get
            Return Me.ddoFieldSpecified
        End Get
        Set
            Me.ddoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property zdroj() As zdroj_type
        Get
            Return Me.zdrojField
        End Get
        Set
            Me.zdrojField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zdrojSpecified() As Boolean
        Get
            Return Me.zdrojFieldSpecified
        End Get
        Set
            Me.zdrojFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlText maps this property to the text inside the element rather than to a child element.
    ''' The entry's text therefore sits directly inside T, and every other member travels as an
    ''' attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' One NACE entry: a code as element text with the optional range and source attributes. It has the
''' same layout as textType but is a separate XML type name, so editing one type leaves the other's
''' shape unchanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class kod_nace
    
    ''' <summary>
    ''' Date.MinValue when absent, so read dodSpecified before trusting it.
    ''' </summary>
    Private dodField As Date
    
    Private dodFieldSpecified As Boolean
    
    Private ddoField As Date
    
    Private ddoFieldSpecified As Boolean
    
    Private zdrojField As zdroj_type
    
    Private zdrojFieldSpecified As Boolean
    
    ''' <summary>
    ''' The code is kept as String, so leading zeros and any non-numeric form pass through
    ''' unchanged.
    ''' </summary>
    Private valueField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property dod() As Date
        Get
            Return Me.dodField
        End Get
        Set
            Me.dodField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dodSpecified() As Boolean
        Get
            Return Me.dodFieldSpecified
        End Get
        Set
            Me.dodFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property ddo() As Date
        Get
            Return Me.ddoField
        End Get
        Set
            Me.ddoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ddoSpecified() As Boolean
        Get
            Return Me.ddoFieldSpecified
        End Get
        Set
            Me.ddoFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' An unset zdroj reads as [OR]. Check zdrojSpecified to know whether the source was present.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property zdroj() As zdroj_type
        Get
            Return Me.zdrojField
        End Get
        Set
            Me.zdrojField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zdrojSpecified() As Boolean
        Get
            Return Me.zdrojFieldSpecified
        End Get
        Set
            Me.zdrojFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlText puts the code inside the NACE element itself. Null leaves the element empty.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Groups zero or more kod_nace entries with one name string. XmlSerializer writes elements in
''' declaration order, so every NACE element precedes Nazev_NACE, and reordering these properties
''' reorders the output.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class nace
    
    ''' <summary>
    ''' Nothing writes no NACE element. Array order is the written order.
    ''' </summary>
    Private nACEField() As kod_nace
    
    Private nazev_NACEField As String
    
    ''' <summary>
    ''' No wrapper element: entries appear as sibling NACE elements inside the nace element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("NACE")>  _
    Public Property NACE() As kod_nace()
        Get
            Return Me.nACEField
        End Get
        Set
            Me.nACEField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With no attribute, this becomes a child element named after the property. A null string
    ''' omits it.
    ''' </summary>
    Public Property Nazev_NACE() As String
        Get
            Return Me.nazev_NACEField
        End Get
        Set
            Me.nazev_NACEField = value
        End Set
    End Property
End Class

''' <summary>
''' One OKEC entry, shaped exactly like kod_nace: text content plus optional range and source
''' attributes, each guarded by its flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class kod_okec
    
    Private dodField As Date
    
    Private dodFieldSpecified As Boolean
    
    Private ddoField As Date
    
    Private ddoFieldSpecified As Boolean
    
    Private zdrojField As zdroj_type
    
    Private zdrojFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as String, so the code text is not parsed or checked here.
    ''' </summary>
    Private valueField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property dod() As Date
        Get
            Return Me.dodField
        End Get
        Set
            Me.dodField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dodSpecified() As Boolean
        Get
            Return Me.dodFieldSpecified
        End Get
        Set
            Me.dodFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property ddo() As Date
        Get
            Return Me.ddoField
        End Get
        Set
            Me.ddoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ddoSpecified() As Boolean
        Get
            Return Me.ddoFieldSpecified
        End Get
        Set
            Me.ddoFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Source attribute, written only when zdrojSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property zdroj() As zdroj_type
        Get
            Return Me.zdrojField
        End Get
        Set
            Me.zdrojField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zdrojSpecified() As Boolean
        Get
            Return Me.zdrojFieldSpecified
        End Get
        Set
            Me.zdrojFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The code travels as the OKEC element's text.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Groups zero or more kod_okec entries with one NO string, written in that order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class okec
    
    ''' <summary>
    ''' Each item becomes its own OKEC element with no wrapper. Nothing writes none.
    ''' </summary>
    Private oKECField() As kod_okec
    
    Private noField As String
    
    <System.Xml.Serialization.XmlElementAttribute("OKEC")>  _
    Public Property OKEC() As kod_okec()
        Get
            Return Me.oKECField
        End Get
        Set
            Me.oKECField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Child element named NO, written after all OKEC elements. A null value omits it.
    ''' </summary>
    Public Property NO() As String
        Get
            Return Me.noField
        End Get
        Set
            Me.noField = value
        End Set
    End Property
End Class

''' <summary>
''' A text value with an optional source attribute but, unlike the other text-bearing types here, no
''' date range.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class kategorie_poctu_pracovniku
    
    ''' <summary>
    ''' Defaults to [OR] like every zdroj field. The flag below carries presence.
    ''' </summary>
    Private zdrojField As zdroj_type
    
    Private zdrojFieldSpecified As Boolean
    
    Private valueField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property zdroj() As zdroj_type
        Get
            Return Me.zdrojField
        End Get
        Set
            Me.zdrojField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zdrojSpecified() As Boolean
        Get
            Return Me.zdrojFieldSpecified
        End Get
        Set
            Me.zdrojFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The value is the element's text and is kept as an unparsed String.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' A pair of stav_upadce_CEU elements with no Specified flags, so both SKO and SVY are always
''' written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class stav_subjektu_ceu
    
    ''' <summary>
    ''' With no flag, an instance that never sets this still writes A, the enum's first member.
    ''' </summary>
    Private sKOField As stav_upadce_CEU
    
    Private sVYField As stav_upadce_CEU
    
    ''' <summary>
    ''' Written as a child element containing A or N. Other text cannot be read into it.
    ''' </summary>
    Public Property SKO() As stav_upadce_CEU
        Get
            Return Me.sKOField
        End Get
        Set
            Me.sKOField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same rule as SKO: always present in the output, A when unset.
    ''' </summary>
    Public Property SVY() As stav_upadce_CEU
        Get
            Return Me.sVYField
        End Get
        Set
            Me.sVYField = value
        End Set
    End Property
End Class

''' <summary>
''' A numeric code plus a name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class financni_urad
    
    ''' <summary>
    ''' Short with no flag, so KFU is always written, as 0 when unset. Input outside -32768 to 32767
    ''' cannot be read into it.
    ''' </summary>
    Private kFUField As Short
    
    Private nFUField As String
    
    Public Property KFU() As Short
        Get
            Return Me.kFUField
        End Get
        Set
            Me.kFUField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Null omits the NFU element.
    ''' </summary>
    Public Property NFU() As String
        Get
            Return Me.nFUField
        End Get
        Set
            Me.nFUField = value
        End Set
    End Property
End Class

''' <summary>
''' An Integer code KZU followed by four string elements. The code is always written, while each
''' null string is omitted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class zivnostensky_urad
    
    ''' <summary>
    ''' No Specified flag, so 0 is written when the code was never set.
    ''' </summary>
    Private kZUField As Integer
    
    Private nZUField As String
    
    Private nField As String
    
    Private nuField As String
    
    Private pSCField As String
    
    Public Property KZU() As Integer
        Get
            Return Me.kZUField
        End Get
        Set
            Me.kZUField = value
        End Set
    End Property
    
    Public Property NZU() As String
        Get
            Return Me.nZUField
        End Get
        Set
            Me.nZUField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Declares its setter parameter explicitly. The serialized element N behaves like the other
    ''' string members.
    ''' </summary>
    Public Property N As String
        Get
            Return Me.nField
        End Get
        Set(ByVal value As String)
            Me.nField = value
        End Set
    End Property
    
    Public Property NU() As String
        Get
            Return Me.nuField
        End Get
        Set
            Me.nuField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as String, so its format is not validated here.
    ''' </summary>
    Public Property PSC() As String
        Get
            Return Me.pSCField
        End Get
        Set
            Me.pSCField = value
        End Set
    End Property
End Class

''' <summary>
''' Combines a zivnostensky_urad and a financni_urad with three ano_ne values. VJ and OR are child
''' elements, aktivni is an attribute of this element, and each of the three appears only when its
''' Specified flag is True. ZU and FU appear whenever they are non-null.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class registrace_RZP
    
    ''' <summary>
    ''' Reference type, so Nothing omits the ZU element and no flag is needed.
    ''' </summary>
    Private zuField As zivnostensky_urad
    
    ''' <summary>
    ''' The paired flag, not this field, records whether VJ was present.
    ''' </summary>
    Private vjField As ano_ne
    
    Private vjFieldSpecified As Boolean
    
    Private orField As ano_ne
    
    Private orFieldSpecified As Boolean
    
    Private fuField As financni_urad
    
    Private aktivniField As ano_ne
    
    Private aktivniFieldSpecified As Boolean
    
    Public Property ZU() As zivnostensky_urad
        Get
            Return Me.zuField
        End Get
        Set
            Me.zuField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a child element between ZU and OR, following declaration order.
    ''' </summary>
    Public Property VJ() As ano_ne
        Get
            Return Me.vjField
        End Get
        Set
            Me.vjField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VJSpecified() As Boolean
        Get
            Return Me.vjFieldSpecified
        End Get
        Set
            Me.vjFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Brackets escape the VB keyword OR. The serializer still names the element OR and looks for
    ''' the flag under the unbracketed name ORSpecified.
    ''' </summary>
    Public Property [OR]() As ano_ne
        Get
            Return Me.orField
        End Get
        Set
            Me.orField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Controls whether the OR element is written and is set True when one is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ORSpecified() As Boolean
        Get
            Return Me.orFieldSpecified
        End Get
        Set
            Me.orFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing omits the FU element. A value nests a financni_urad, which always carries its KFU
    ''' code.
    ''' </summary>
    Public Property FU() As financni_urad
        Get
            Return Me.fuField
        End Get
        Set
            Me.fuField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike VJ and OR, this is an attribute on the registrace_RZP element itself, not a child
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property aktivni() As ano_ne
        Get
            Return Me.aktivniField
        End Get
        Set
            Me.aktivniField = value
        End Set
    End Property
    
    ''' <summary>
    ''' False leaves the aktivni attribute off regardless of the field's value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property aktivniSpecified() As Boolean
        Get
            Return Me.aktivniFieldSpecified
        End Get
        Set
            Me.aktivniFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' An Integer code K with a text T. K is always written, as 0 when unset, while a null T omits that
''' element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class stav_KVZ
    
    Private kField As Integer
    
    Private tField As String
    
    ''' <summary>
    ''' No Specified flag, so this element is always present.
    ''' </summary>
    Public Property K() As Integer
        Get
            Return Me.kField
        End Get
        Set
            Me.kField = value
        End Set
    End Property
    
    Public Property T() As String
        Get
            Return Me.tField
        End Get
        Set
            Me.tField = value
        End Set
    End Property
End Class

''' <summary>
''' A status block: an optional enum SSU followed by four stav_KVZ elements, each omitted when
''' Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class stav
    
    ''' <summary>
    ''' Starts at Aktivni, the first stav_subjektu member, so SSUSpecified alone decides whether SSU
    ''' is written.
    ''' </summary>
    Private sSUField As stav_subjektu
    
    Private sSUFieldSpecified As Boolean
    
    Private kKZField As stav_KVZ
    
    Private vyField As stav_KVZ
    
    Private zAMField As stav_KVZ
    
    Private liField As stav_KVZ
    
    Public Property SSU() As stav_subjektu
        Get
            Return Me.sSUField
        End Get
        Set
            Me.sSUField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set True after an SSU element is read, and required True for SSU to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SSUSpecified() As Boolean
        Get
            Return Me.sSUFieldSpecified
        End Get
        Set
            Me.sSUFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The four stav_KVZ members share one type, and only their element names KKZ, VY, ZAM and LI
    ''' tell them apart in the XML. The written order follows this declaration order.
    ''' </summary>
    Public Property KKZ() As stav_KVZ
        Get
            Return Me.kKZField
        End Get
        Set
            Me.kKZField = value
        End Set
    End Property
    
    Public Property VY() As stav_KVZ
        Get
            Return Me.vyField
        End Get
        Set
            Me.vyField = value
        End Set
    End Property
    
    Public Property ZAM() As stav_KVZ
        Get
            Return Me.zAMField
        End Get
        Set
            Me.zAMField = value
        End Set
    End Property
    
    Public Property LI() As stav_KVZ
        Get
            Return Me.liField
        End Get
        Set
            Me.liField = value
        End Set
    End Property
End Class

''' <summary>
''' Same shape as stav_KVZ, an Integer K and a text T, but a distinct XML type that spisova_znacka
''' uses.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class soud
    
    ''' <summary>
    ''' Always written, as 0 when unset, because it has no Specified flag.
    ''' </summary>
    Private kField As Integer
    
    Private tField As String
    
    Public Property K() As Integer
        Get
            Return Me.kField
        End Get
        Set
            Me.kField = value
        End Set
    End Property
    
    Public Property T() As String
        Get
            Return Me.tField
        End Get
        Set
            Me.tField = value
        End Set
    End Property
End Class

''' <summary>
''' Child elements SD then OV, plus the same optional dod, ddo and zdroj attributes on the element
''' itself.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class spisova_znacka
    
    ''' <summary>
    ''' Nothing omits SD. A value nests a soud, whose K is always present.
    ''' </summary>
    Private sdField As soud
    
    Private ovField As String
    
    Private dodField As Date
    
    Private dodFieldSpecified As Boolean
    
    Private ddoField As Date
    
    Private ddoFieldSpecified As Boolean
    
    Private zdrojField As zdroj_type
    
    Private zdrojFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written first among the child elements, before OV.
    ''' </summary>
    Public Property SD() As soud
        Get
            Return Me.sdField
        End Get
        Set
            Me.sdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Null omits the OV element.
    ''' </summary>
    Public Property OV() As String
        Get
            Return Me.ovField
        End Get
        Set
            Me.ovField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only attribute, written when dodSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property dod() As Date
        Get
            Return Me.dodField
        End Get
        Set
            Me.dodField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dodSpecified() As Boolean
        Get
            Return Me.dodFieldSpecified
        End Get
        Set
            Me.dodFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property ddo() As Date
        Get
            Return Me.ddoField
        End Get
        Set
            Me.ddoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ddoSpecified() As Boolean
        Get
            Return Me.ddoFieldSpecified
        End Get
        Set
            Me.ddoFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Source attribute, which reads as [OR] when absent. Check zdrojSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property zdroj() As zdroj_type
        Get
            Return Me.zdrojField
        End Get
        Set
            Me.zdrojField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zdrojSpecified() As Boolean
        Get
            Return Me.zdrojFieldSpecified
        End Get
        Set
            Me.zdrojFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Zero or more SZ entries followed by one SOR status element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class registrace
    
    ''' <summary>
    ''' Nothing writes no SZ element.
    ''' </summary>
    Private szField() As spisova_znacka
    
    Private sORField As stav
    
    ''' <summary>
    ''' Each array item becomes its own SZ element, with no wrapper, in array order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SZ")>  _
    Public Property SZ() As spisova_znacka()
        Get
            Return Me.szField
        End Get
        Set
            Me.szField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written after every SZ element. Nothing omits it.
    ''' </summary>
    Public Property SOR() As stav
        Get
            Return Me.sORField
        End Get
        Set
            Me.sORField = value
        End Set
    End Property
End Class

''' <summary>
''' An address in code form. Its members are child elements, almost all strings, and the type sits
''' in a different XML namespace from the rest of the file. When nested under adresa_ARES.AU, its
''' child elements are therefore qualified with that other namespace, while AU itself keeps
''' adresa_ARES's namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/uvis_datatypes/v_1.0.3")>  _
Public Class adresa_UIR
    
    ''' <summary>
    ''' String members here are not validated. A null value omits its element.
    ''' </summary>
    Private kOLField As String
    
    Private kkField As String
    
    Private kOKField As String
    
    Private koField As String
    
    Private kPOField As String
    
    Private kSOField As String
    
    Private knField As String
    
    Private kCOField As String
    
    Private kMCField As String
    
    Private pSCField As String
    
    Private kULField As String
    
    ''' <summary>
    ''' Integer value type, so presence is tracked by cdFieldSpecified rather than by Nothing.
    ''' </summary>
    Private cdField As Integer
    
    Private cdFieldSpecified As Boolean
    
    ''' <summary>
    ''' SByte holds -128 to 127. Text outside that range cannot be read into it and fails
    ''' deserialization.
    ''' </summary>
    Private tCDField As SByte
    
    Private tCDFieldSpecified As Boolean
    
    Private coField As String
    
    Private pCOField As String
    
    Private kaField As String
    
    Private kOBField As String
    
    Private pCDField As String
    
    Public Property KOL() As String
        Get
            Return Me.kOLField
        End Get
        Set
            Me.kOLField = value
        End Set
    End Property
    
    Public Property KK() As String
        Get
            Return Me.kkField
        End Get
        Set
            Me.kkField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType integer tags the element as xs:integer while the .NET side keeps a String, so no
    ''' Int32 or Int64 range applies to it in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property KOK() As String
        Get
            Return Me.kOKField
        End Get
        Set
            Me.kOKField = value
        End Set
    End Property
    
    Public Property KO() As String
        Get
            Return Me.koField
        End Get
        Set
            Me.koField = value
        End Set
    End Property
    
    Public Property KPO() As String
        Get
            Return Me.kPOField
        End Get
        Set
            Me.kPOField = value
        End Set
    End Property
    
    Public Property KSO() As String
        Get
            Return Me.kSOField
        End Get
        Set
            Me.kSOField = value
        End Set
    End Property
    
    Public Property KN() As String
        Get
            Return Me.knField
        End Get
        Set
            Me.knField = value
        End Set
    End Property
    
    Public Property KCO() As String
        Get
            Return Me.kCOField
        End Get
        Set
            Me.kCOField = value
        End Set
    End Property
    
    Public Property KMC() As String
        Get
            Return Me.kMCField
        End Get
        Set
            Me.kMCField = value
        End Set
    End Property
    
    Public Property PSC() As String
        Get
            Return Me.pSCField
        End Get
        Set
            Me.pSCField = value
        End Set
    End Property
    
    Public Property KUL() As String
        Get
            Return Me.kULField
        End Get
        Set
            Me.kULField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when CDSpecified is True. Setting CD to 0 and the flag to True sends an
    ''' explicit 0, while leaving the flag False sends nothing.
    ''' </summary>
    Public Property CD() As Integer
        Get
            Return Me.cdField
        End Get
        Set
            Me.cdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Ignored in the XML itself. It is consulted before writing CD and set True after reading CD.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CDSpecified() As Boolean
        Get
            Return Me.cdFieldSpecified
        End Get
        Set
            Me.cdFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only with TCDSpecified True. Its narrow SByte range limits what can be read.
    ''' </summary>
    Public Property TCD() As SByte
        Get
            Return Me.tCDField
        End Get
        Set
            Me.tCDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same presence rule as CDSpecified, applied to TCD.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TCDSpecified() As Boolean
        Get
            Return Me.tCDFieldSpecified
        End Get
        Set
            Me.tCDFieldSpecified = value
        End Set
    End Property
    
    Public Property CO() As String
        Get
            Return Me.coField
        End Get
        Set
            Me.coField = value
        End Set
    End Property
    
    Public Property PCO() As String
        Get
            Return Me.pCOField
        End Get
        Set
            Me.pCOField = value
        End Set
    End Property
    
    Public Property KA() As String
        Get
            Return Me.kaField
        End Get
        Set
            Me.kaField = value
        End Set
    End Property
    
    Public Property KOB() As String
        Get
            Return Me.kOBField
        End Get
        Set
            Me.kOBField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last element of the address, written after KOB when non-null.
    ''' </summary>
    Public Property PCD() As String
        Get
            Return Me.pCDField
        End Get
        Set
            Me.pCDField = value
        End Set
    End Property
End Class

''' <summary>
''' A textual address with an optional nested adresa_UIR in AU, the same optional CD and TCD numbers
''' as adresa_UIR, and the date-range and source attributes. Elements are written in declaration
''' order, from IDA down to AU.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class adresa_ARES
    
    Private iDAField As String
    
    Private ksField As String
    
    Private nsField As String
    
    Private nOKField As String
    
    Private nField As String
    
    Private nCOField As String
    
    Private nMCField As String
    
    Private nuField As String
    
    ''' <summary>
    ''' Only written when cdFieldSpecified is True, because an Integer cannot be Nothing.
    ''' </summary>
    Private cdField As Integer
    
    Private cdFieldSpecified As Boolean
    
    ''' <summary>
    ''' SByte, so values outside -128 to 127 cannot be read.
    ''' </summary>
    Private tCDField As SByte
    
    Private tCDFieldSpecified As Boolean
    
    Private coField As String
    
    Private caField As String
    
    Private pSCField As String
    
    Private zahr_PSCField As String
    
    Private atField As String
    
    ''' <summary>
    ''' Holds a nested code-form address, whose own members live in the other XML namespace.
    ''' </summary>
    Private auField As adresa_UIR
    
    Private dodField As Date
    
    Private dodFieldSpecified As Boolean
    
    Private ddoField As Date
    
    Private ddoFieldSpecified As Boolean
    
    Private zdrojField As zdroj_type
    
    Private zdrojFieldSpecified As Boolean
    
    Public Property IDA() As String
        Get
            Return Me.iDAField
        End Get
        Set
            Me.iDAField = value
        End Set
    End Property
    
    Public Property KS() As String
        Get
            Return Me.ksField
        End Get
        Set
            Me.ksField = value
        End Set
    End Property
    
    Public Property NS() As String
        Get
            Return Me.nsField
        End Get
        Set
            Me.nsField = value
        End Set
    End Property
    
    Public Property NOK() As String
        Get
            Return Me.nOKField
        End Get
        Set
            Me.nOKField = value
        End Set
    End Property
    
    Public Property N() As String
        Get
            Return Me.nField
        End Get
        Set
            Me.nField = value
        End Set
    End Property
    
    Public Property NCO() As String
        Get
            Return Me.nCOField
        End Get
        Set
            Me.nCOField = value
        End Set
    End Property
    
    Public Property NMC() As String
        Get
            Return Me.nMCField
        End Get
        Set
            Me.nMCField = value
        End Set
    End Property
    
    Public Property NU() As String
        Get
            Return Me.nuField
        End Get
        Set
            Me.nuField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Presence is controlled by CDSpecified, not by the value.
    ''' </summary>
    Public Property CD() As Integer
        Get
            Return Me.cdField
        End Get
        Set
            Me.cdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CDSpecified() As Boolean
        Get
            Return Me.cdFieldSpecified
        End Get
        Set
            Me.cdFieldSpecified = value
        End Set
    End Property
    
    Public Property TCD() As SByte
        Get
            Return Me.tCDField
        End Get
        Set
            Me.tCDField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TCDSpecified() As Boolean
        Get
            Return Me.tCDFieldSpecified
        End Get
        Set
            Me.tCDFieldSpecified = value
        End Set
    End Property
    
    Public Property CO() As String
        Get
            Return Me.coField
        End Get
        Set
            Me.coField = value
        End Set
    End Property
    
    Public Property CA() As String
        Get
            Return Me.caField
        End Get
        Set
            Me.caField = value
        End Set
    End Property
    
    Public Property PSC() As String
        Get
            Return Me.pSCField
        End Get
        Set
            Me.pSCField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Separate from PSC. Both may be set, and both are written when non-null.
    ''' </summary>
    Public Property Zahr_PSC() As String
        Get
            Return Me.zahr_PSCField
        End Get
        Set
            Me.zahr_PSCField = value
        End Set
    End Property
    
    Public Property AT() As String
        Get
            Return Me.atField
        End Get
        Set
            Me.atField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing omits AU entirely. A non-null value nests a full adresa_UIR element under that name.
    ''' </summary>
    Public Property AU() As adresa_UIR
        Get
            Return Me.auField
        End Get
        Set
            Me.auField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Attribute on the address element, date only, written when dodSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property dod() As Date
        Get
            Return Me.dodField
        End Get
        Set
            Me.dodField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dodSpecified() As Boolean
        Get
            Return Me.dodFieldSpecified
        End Get
        Set
            Me.dodFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property ddo() As Date
        Get
            Return Me.ddoField
        End Get
        Set
            Me.ddoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ddoSpecified() As Boolean
        Get
            Return Me.ddoFieldSpecified
        End Get
        Set
            Me.ddoFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as the member name, only when zdrojSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property zdroj() As zdroj_type
        Get
            Return Me.zdrojField
        End Get
        Set
            Me.zdrojField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zdrojSpecified() As Boolean
        Get
            Return Me.zdrojFieldSpecified
        End Get
        Set
            Me.zdrojFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Two text elements, UC and PB, plus an optional source attribute, with no date range.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Class adresa_dorucovaci
    
    ''' <summary>
    ''' Null omits the UC element. The text is not checked here.
    ''' </summary>
    Private ucField As String
    
    Private pbField As String
    
    Private zdrojField As zdroj_type
    
    Private zdrojFieldSpecified As Boolean
    
    Public Property UC() As String
        Get
            Return Me.ucField
        End Get
        Set
            Me.ucField = value
        End Set
    End Property
    
    Public Property PB() As String
        Get
            Return Me.pbField
        End Get
        Set
            Me.pbField = value
        End Set
    End Property
    
    ''' <summary>
    ''' An unset value reads as [OR], so zdrojSpecified carries whether a source was given.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property zdroj() As zdroj_type
        Get
            Return Me.zdrojField
        End Get
        Set
            Me.zdrojField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zdrojSpecified() As Boolean
        Get
            Return Me.zdrojFieldSpecified
        End Get
        Set
            Me.zdrojFieldSpecified = value
        End Set
    End Property
End Class


''' <summary>
''' Source codes, written in XML as their member names. The first member, [OR], is the value of
''' every unset zdroj field, which is why each zdroj has a Specified flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Enum zdroj_type
    
    ''' <summary>
    ''' Bracketed because OR is a VB keyword. Its XML text is still OR.
    ''' </summary>
    [OR]
    
    RES
    
    RZP
    
    ''' <summary>
    ''' XML text that names no member of this enum cannot be read into any zdroj field.
    ''' </summary>
    DPH
End Enum

''' <summary>
''' A two-valued status written as A or N. A, the first member, is what an unset field holds.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Enum stav_upadce_CEU
    
    A
    
    N
End Enum

''' <summary>
''' Written as Aktivni or Zanikly. Aktivni, the first member, is the value of an unset field, so
''' SSUSpecified decides whether it is sent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
Public Enum stav_subjektu
    
    Aktivni
    
    Zanikly
End Enum
End Namespace
