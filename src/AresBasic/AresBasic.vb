' Maps the XML of a basic answer onto plain classes that XmlSerializer fills and writes, with no
' logic of their own beyond storing each property in a private field. Ares_odpovedi is the root
' and holds odpoved_basic entries. Each entry can carry a header (uvod), a search result
' (vysledek_hledani), an error (error_ARES) and vypis_basic records, which nest ico, dic,
' obchodni_firma and pravni_forma values. The attributes decide whether a member is an element or
' an attribute, whether it is written date-only or time-only, whether an array is wrapped, and
' which namespace each type uses. Optional value-typed data follows the serializer's XxxSpecified
' convention: a reader must check the flag before trusting the value, and a writer must set it for
' the value to appear. GetXmlFileCompletedEventArgs carries the outcome of an asynchronous call
' back to its caller.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AresBasic
    
    ''' <summary>
    ''' XmlType places this class in the datatypes namespace, which qualifies its child elements
    ''' there rather than in the root's answer namespace. KPF, PFO and TZU are optional value-typed
    ''' elements paired with Specified flags, T can repeat, and dod, ddo and zdroj are attributes of
    ''' the same element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Class pravni_forma
        
        ''' <summary>
        ''' Short holds -32768..32767; a KPF number outside that range in the XML makes
        ''' deserialization fail instead of being truncated.
        ''' </summary>
        Private kPFField As Short
        
        ''' <summary>
        ''' False on a new object, so KPF is left out on write even when kPFField is non-zero; the
        ''' serializer sets it True only when KPF was present in the XML it read.
        ''' </summary>
        Private kPFFieldSpecified As Boolean
        
        ''' <summary>
        ''' A String needs no flag, because Nothing already means the element is absent and nothing
        ''' is written for it.
        ''' </summary>
        Private nPFField As String
        
        ''' <summary>
        ''' An unset enum field holds its first member, so this reads as F until PFOSpecified shows
        ''' whether F really came from the XML.
        ''' </summary>
        Private pFOField As pf_osoba
        
        Private pFOFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nothing when no T element was read; XmlElement("T") below makes the items direct
        ''' repeated T children with no container element.
        ''' </summary>
        Private tField() As textType
        
        ''' <summary>
        ''' Defaults to t, the first tzu_osoba member, which looks the same as a real t unless
        ''' TZUSpecified is checked.
        ''' </summary>
        Private tZUField As tzu_osoba
        
        Private tZUFieldSpecified As Boolean
        
        ''' <summary>
        ''' An unset Date is Date.MinValue, so dodFieldSpecified is the only way to tell a real date
        ''' from the default.
        ''' </summary>
        Private dodField As Date
        
        Private dodFieldSpecified As Boolean
        
        Private ddoField As Date
        
        Private ddoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Defaults to [OR], the first zdroj_type member, with the same ambiguity as the other enum
        ''' fields until zdrojSpecified is read.
        ''' </summary>
        Private zdrojField As zdroj_type
        
        Private zdrojFieldSpecified As Boolean
        
        Public Property KPF() As Short
            Get
                Return Me.kPFField
            End Get
            Set
                Me.kPFField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML; the serializer still finds it through the KPF
        ''' plus Specified naming match and uses it to gate KPF.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property KPFSpecified() As Boolean
            Get
                Return Me.kPFFieldSpecified
            End Get
            Set
                Me.kPFFieldSpecified = value
            End Set
        End Property
        
        Public Property NPF() As String
            Get
                Return Me.nPFField
            End Get
            Set
                Me.nPFField = value
            End Set
        End Property
        
        Public Property PFO() As pf_osoba
            Get
                Return Me.pFOField
            End Get
            Set
                Me.pFOField = value
            End Set
        End Property
        
        ''' <summary>
        ''' When building a document by hand, set this True together with PFO, or the PFO element is
        ''' silently omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PFOSpecified() As Boolean
            Get
                Return Me.pFOFieldSpecified
            End Get
            Set
                Me.pFOFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' An empty array writes no T elements, the same output as Nothing, and reading that output
        ''' back yields Nothing rather than an empty array.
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
        
        Public Property TZU() As tzu_osoba
            Get
                Return Me.tZUField
            End Get
            Set
                Me.tZUField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TZUSpecified() As Boolean
            Get
                Return Me.tZUFieldSpecified
            End Get
            Set
                Me.tZUFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date writes only the calendar date into the attribute, so a time of day on the
        ''' value is dropped on write and comes back as midnight after a read.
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
        
        ''' <summary>
        ''' Same date-only attribute handling as dod; nothing here checks that ddo falls after dod.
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
        ''' Written as the enum member's name, so [OR] appears as OR; an attribute value that
        ''' matches no zdroj_type member makes deserialization throw.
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
    ''' Text-valued element: Value receives the element's own character content, while dod, ddo and
    ''' zdroj travel as attributes on the same element, each with its own Specified flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Class obchodni_firma
        
        Private dodField As Date
        
        Private dodFieldSpecified As Boolean
        
        Private ddoField As Date
        
        Private ddoFieldSpecified As Boolean
        
        Private zdrojField As zdroj_type
        
        Private zdrojFieldSpecified As Boolean
        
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
        ''' XmlText maps the element's character content here instead of to a child element named
        ''' Value.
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
    ''' Same text-plus-attribute shape as obchodni_firma but with only the zdroj attribute, so it
    ''' carries no date range.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Class dic
        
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
    ''' Identical in members and XML shape to obchodni_firma, but the two share no base type or
    ''' interface, so code that handles their dates must be written for each.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Class ico
        
        Private dodField As Date
        
        Private dodFieldSpecified As Boolean
        
        Private ddoField As Date
        
        Private ddoFieldSpecified As Boolean
        
        Private zdrojField As zdroj_type
        
        Private zdrojFieldSpecified As Boolean
        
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
    ''' One record of a basic answer; only DV and DZ carry Specified flags. Arrays come in two
    ''' shapes: unwrapped repeated elements (ROR, RRZ, OKECE, Nace) and wrapped lists
    ''' (Doplnujici_PF, PPI, Obory_cinnosti).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Class vypis_basic
        
        Private iCOField As ico
        
        Private dICField As dic
        
        Private ofField As obchodni_firma
        
        ''' <summary>
        ''' Date-only element gated by dvFieldSpecified; without the flag, a default Date.MinValue
        ''' here says nothing about the record.
        ''' </summary>
        Private dvField As Date
        
        Private dvFieldSpecified As Boolean
        
        Private dzField As Date
        
        Private dzFieldSpecified As Boolean
        
        Private pfField As pravni_forma
        
        ''' <summary>
        ''' Read from a single Doplnujici_PF wrapper element whose children are named PF, each
        ''' deserialized as a full pravni_forma.
        ''' </summary>
        Private doplnujici_PFField() As pravni_forma
        
        Private adField As adresa_dorucovaci
        
        Private aaField As adresa_ARES
        
        ''' <summary>
        ''' Same adresa_ARES type as aaField but a separate element (Adr_puv rather than AA), so the
        ''' two addresses are read and written independently.
        ''' </summary>
        Private adr_puvField As adresa_ARES
        
        Private pSUField As String
        
        ''' <summary>
        ''' Filled from ROR elements repeated directly under the record, with no wrapper element
        ''' around them.
        ''' </summary>
        Private rORField() As registrace
        
        Private rRZField() As registrace_RZP
        
        Private sCEUField As stav_subjektu_ceu
        
        Private kPPField As kategorie_poctu_pracovniku
        
        Private oKECEField() As okec
        
        Private naceField() As nace
        
        Private pPIField() As texty
        
        Private obory_cinnostiField() As obor_cinnosti
        
        Public Property ICO() As ico
            Get
                Return Me.iCOField
            End Get
            Set
                Me.iCOField = value
            End Set
        End Property
        
        Public Property DIC() As dic
            Get
                Return Me.dICField
            End Get
            Set
                Me.dICField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets escape the VB keyword Of; the XML element name is still OF.
        ''' </summary>
        Public Property [OF]() As obchodni_firma
            Get
                Return Me.ofField
            End Get
            Set
                Me.ofField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DV() As Date
            Get
                Return Me.dvField
            End Get
            Set
                Me.dvField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DVSpecified() As Boolean
            Get
                Return Me.dvFieldSpecified
            End Get
            Set
                Me.dvFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like DV, a date-only element that is written only when DZSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DZ() As Date
            Get
                Return Me.dzField
            End Get
            Set
                Me.dzField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DZSpecified() As Boolean
            Get
                Return Me.dzFieldSpecified
            End Get
            Set
                Me.dzFieldSpecified = value
            End Set
        End Property
        
        Public Property PF() As pravni_forma
            Get
                Return Me.pfField
            End Get
            Set
                Me.pfField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArrayItem wraps the list in one Doplnujici_PF element and names each item PF.
        ''' IsNullable false means items are never written with xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("PF", IsNullable:=false)>  _
        Public Property Doplnujici_PF() As pravni_forma()
            Get
                Return Me.doplnujici_PFField
            End Get
            Set
                Me.doplnujici_PFField = value
            End Set
        End Property
        
        Public Property AD() As adresa_dorucovaci
            Get
                Return Me.adField
            End Get
            Set
                Me.adField = value
            End Set
        End Property
        
        Public Property AA() As adresa_ARES
            Get
                Return Me.aaField
            End Get
            Set
                Me.aaField = value
            End Set
        End Property
        
        Public Property Adr_puv() As adresa_ARES
            Get
                Return Me.adr_puvField
            End Get
            Set
                Me.adr_puvField = value
            End Set
        End Property
        
        Public Property PSU() As String
            Get
                Return Me.pSUField
            End Get
            Set
                Me.pSUField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("ROR")>  _
        Public Property ROR() As registrace()
            Get
                Return Me.rORField
            End Get
            Set
                Me.rORField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("RRZ")>  _
        Public Property RRZ() As registrace_RZP()
            Get
                Return Me.rRZField
            End Get
            Set
                Me.rRZField = value
            End Set
        End Property
        
        Public Property SCEU() As stav_subjektu_ceu
            Get
                Return Me.sCEUField
            End Get
            Set
                Me.sCEUField = value
            End Set
        End Property
        
        Public Property KPP() As kategorie_poctu_pracovniku
            Get
                Return Me.kPPField
            End Get
            Set
                Me.kPPField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The attribute pins the element name to OKECE independently of the okec item type, so
        ''' renaming the property would not change the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("OKECE")>  _
        Public Property OKECE() As okec()
            Get
                Return Me.oKECEField
            End Get
            Set
                Me.oKECEField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name Nace is fixed by the attribute; each repeated Nace element becomes one
        ''' nace item.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Nace")>  _
        Public Property Nace() As nace()
            Get
                Return Me.naceField
            End Get
            Set
                Me.naceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Wrapper element PPI whose children are named PP and deserialized as texty items; Nothing
        ''' when the wrapper is absent.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("PP", IsNullable:=false)>  _
        Public Property PPI() As texty()
            Get
                Return Me.pPIField
            End Get
            Set
                Me.pPIField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Wrapper element Obory_cinnosti with Obor_cinnosti children, following the same wrapped
        ''' pattern as PPI.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Obor_cinnosti", IsNullable:=false)>  _
        Public Property Obory_cinnosti() As obor_cinnosti()
            Get
                Return Me.obory_cinnostiField
            End Get
            Set
                Me.obory_cinnostiField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Header of an answer entry. ADB, DVY and PDP are date-only elements and CAS is time-only,
    ''' each gated by its Specified flag. ND, TV and the two Typ_ strings are optional simply by
    ''' being Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Class uvod
        
        Private ndField As String
        
        Private aDBField As Date
        
        Private aDBFieldSpecified As Boolean
        
        Private dVYField As Date
        
        Private dVYFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stored as a full Date although only the time of day is serialized.
        ''' </summary>
        Private cASField As Date
        
        Private cASFieldSpecified As Boolean
        
        Private tvField As String
        
        Private pDPField As Date
        
        Private pDPFieldSpecified As Boolean
        
        Private typ_odkazuField As String
        
        Private typ_odpovediField As String
        
        Public Property ND() As String
            Get
                Return Me.ndField
            End Get
            Set
                Me.ndField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ADB() As Date
            Get
                Return Me.aDBField
            End Get
            Set
                Me.aDBField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ADBSpecified() As Boolean
            Get
                Return Me.aDBFieldSpecified
            End Get
            Set
                Me.aDBFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DVY() As Date
            Get
                Return Me.dVYField
            End Get
            Set
                Me.dVYField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DVYSpecified() As Boolean
            Get
                Return Me.dVYFieldSpecified
            End Get
            Set
                Me.dVYFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataType time writes just the time-of-day portion; the date part carries no information
        ''' from the XML, so compare CAS values by TimeOfDay.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="time")>  _
        Public Property CAS() As Date
            Get
                Return Me.cASField
            End Get
            Set
                Me.cASField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CASSpecified() As Boolean
            Get
                Return Me.cASFieldSpecified
            End Get
            Set
                Me.cASFieldSpecified = value
            End Set
        End Property
        
        Public Property TV() As String
            Get
                Return Me.tvField
            End Get
            Set
                Me.tvField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property PDP() As Date
            Get
                Return Me.pDPField
            End Get
            Set
                Me.pDPField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PDPSpecified() As Boolean
            Get
                Return Me.pDPFieldSpecified
            End Get
            Set
                Me.pDPFieldSpecified = value
            End Set
        End Property
        
        Public Property Typ_odkazu() As String
            Get
                Return Me.typ_odkazuField
            End Get
            Set
                Me.typ_odkazuField = value
            End Set
        End Property
        
        Public Property Typ_odpovedi() As String
            Get
                Return Me.typ_odpovediField
            End Get
            Set
                Me.typ_odpovediField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' K is an Integer without a Specified flag, so it is always written, and an unset object
    ''' writes 0. DV is optional behind DVSpecified, and T is plain text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Class vysledek_hledani
        
        ''' <summary>
        ''' An absent K element leaves 0 here, indistinguishable from an explicit 0 in the XML.
        ''' </summary>
        Private kField As Integer
        
        Private dvField As Date
        
        Private dvFieldSpecified As Boolean
        
        Private tField As String
        
        Public Property K() As Integer
            Get
                Return Me.kField
            End Get
            Set
                Me.kField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DV() As Date
            Get
                Return Me.dvField
            End Get
            Set
                Me.dvField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DVSpecified() As Boolean
            Get
                Return Me.dvFieldSpecified
            End Get
            Set
                Me.dvFieldSpecified = value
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
    ''' Pairs a numeric EK with the text ET; both are plain fields with no flags, so an empty error
    ''' object still writes EK as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Class error_ARES
        
        ''' <summary>
        ''' SByte limits EK to -128..127; a larger number in the XML fails deserialization rather
        ''' than wrapping around.
        ''' </summary>
        Private ekField As SByte
        
        Private etField As String
        
        Public Property EK() As SByte
            Get
                Return Me.ekField
            End Get
            Set
                Me.ekField = value
            End Set
        End Property
        
        Public Property ET() As String
            Get
                Return Me.etField
            End Get
            Set
                Me.etField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One answer entry. PID and PZA are Integers with no Specified flag, so they are always
    ''' written and read as 0 when absent, while E, VH and UVOD are Nothing when missing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Class odpoved_basic
        
        Private pIDField As Integer
        
        Private eField As error_ARES
        
        Private vhField As vysledek_hledani
        
        Private pZAField As Integer
        
        Private uVODField As uvod
        
        Private vBASField() As vypis_basic
        
        Public Property PID() As Integer
            Get
                Return Me.pIDField
            End Get
            Set
                Me.pIDField = value
            End Set
        End Property
        
        Public Property E() As error_ARES
            Get
                Return Me.eField
            End Get
            Set
                Me.eField = value
            End Set
        End Property
        
        Public Property VH() As vysledek_hledani
            Get
                Return Me.vhField
            End Get
            Set
                Me.vhField = value
            End Set
        End Property
        
        Public Property PZA() As Integer
            Get
                Return Me.pZAField
            End Get
            Set
                Me.pZAField = value
            End Set
        End Property
        
        Public Property UVOD() As uvod
            Get
                Return Me.uVODField
            End Get
            Set
                Me.uVODField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Repeated VBAS children with no wrapper element; Nothing when the entry holds no records.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("VBAS")>  _
        Public Property VBAS() As vypis_basic()
            Get
                Return Me.vBASField
            End Get
            Set
                Me.vBASField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Root of the basic answer. AnonymousType gives the class no XML type name of its own, so it
    ''' is matched only as the root element in the answer namespace, while its child types use the
    ''' datatypes namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_answer_basic/v_1.0" & _
        ".3")>  _
    Public Class Ares_odpovedi
        
        ''' <summary>
        ''' Filled from repeated Odpoved elements; Nothing when the answer holds none.
        ''' </summary>
        Private odpovedField() As odpoved_basic
        
        ''' <summary>
        ''' Nothing unless a Fault element is present, so test it before reading Odpoved.
        ''' </summary>
        Private faultField As chybova_odpoved
        
        ''' <summary>
        ''' Without a DataType this attribute is written as a full date and time, and with no
        ''' Specified flag it is always written, even as Date.MinValue on an unset object.
        ''' </summary>
        Private odpoved_datum_casField As Date
        
        ''' <summary>
        ''' Always written as an attribute; the serializer does not compare it with the length of
        ''' odpovedField.
        ''' </summary>
        Private odpoved_pocetField As Integer
        
        Private odpoved_typField As ares_dotaz_typ1
        
        Private odpoved_typFieldSpecified As Boolean
        
        Private vystup_formatField As vystup_format1
        
        Private xsltField As xslt_ks
        
        Private validation_XSLTField As String
        
        Private idField As String
        
        ''' <summary>
        ''' XmlSerializer runs this parameterless constructor before reading, so attributes missing
        ''' from the XML keep the values set here.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' odpoved_typ starts as Basic, but odpoved_typFieldSpecified stays False, so the
            ' attribute is not written unless that flag is set.
            Me.odpoved_typField = ares_dotaz_typ1.Basic
            ' These two match the DefaultValue attributes below, so an object built here and one
            ' read from XML without the attributes hold the same values.
            Me.vystup_formatField = vystup_format1.XML
            Me.xsltField = xslt_ks.klient
        End Sub
        
        <System.Xml.Serialization.XmlElementAttribute("Odpoved")>  _
        Public Property Odpoved() As odpoved_basic()
            Get
                Return Me.odpovedField
            End Get
            Set
                Me.odpovedField = value
            End Set
        End Property
        
        Public Property Fault() As chybova_odpoved
            Get
                Return Me.faultField
            End Get
            Set
                Me.faultField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property odpoved_datum_cas() As Date
            Get
                Return Me.odpoved_datum_casField
            End Get
            Set
                Me.odpoved_datum_casField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property odpoved_pocet() As Integer
            Get
                Return Me.odpoved_pocetField
            End Get
            Set
                Me.odpoved_pocetField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property odpoved_typ() As ares_dotaz_typ1
            Get
                Return Me.odpoved_typField
            End Get
            Set
                Me.odpoved_typField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property odpoved_typSpecified() As Boolean
            Get
                Return Me.odpoved_typFieldSpecified
            End Get
            Set
                Me.odpoved_typFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' DefaultValue makes the serializer skip the attribute when it equals XML; because the
        ''' constructor also sets XML, reading that output back restores the same value.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(vystup_format1.XML), _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property vystup_format() As vystup_format1
            Get
                Return Me.vystup_formatField
            End Get
            Set
                Me.vystup_formatField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With only klient and server possible, this attribute appears in the output only when
        ''' xslt is server.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(xslt_ks.klient),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property xslt() As xslt_ks
            Get
                Return Me.xsltField
            End Get
            Set
                Me.xsltField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional through Nothing: the attribute is written only when a string has been assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property validation_XSLT() As String
            Get
                Return Me.validation_XSLTField
            End Get
            Set
                Me.validation_XSLTField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers an asynchronous call's outcome. The Friend constructor limits creation to this
    ''' assembly, and results is the raw object array from the invocation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetXmlFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Ares_odpovedi
            Get
                ' RaiseExceptionIfNecessary throws when the call failed (wrapping Error in a
                ' TargetInvocationException) or was cancelled (InvalidOperationException), so
                ' check Error and Cancelled first if a throw is unwanted.
                Me.RaiseExceptionIfNecessary
                ' Index 0 holds the return value of the call; the cast fails at run time if the
                ' array holds a different type.
                Return CType(Me.results(0),Ares_odpovedi)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The VB name ends in 1, but TypeName maps it to the XML type ares_dotaz_typ. With Basic as
    ''' its only member, any other value in the XML makes deserialization throw.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ares_dotaz_typ", [Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Enum ares_dotaz_typ1
        
        Basic
    End Enum
    
    ''' <summary>
    ''' TypeName maps this to the XML type vystup_format; XML is the only value the serializer
    ''' accepts or writes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="vystup_format", [Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Enum vystup_format1
        
        XML
    End Enum
    
    ''' <summary>
    ''' klient is member 0 and therefore also the value of an unset field, which is why the root
    ''' class treats it as the default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Enum xslt_ks
        
        klient
        
        server
    End Enum
    
    ''' <summary>
    ''' F is member 0 and so the unset default. This is a separate type from the AresStandard enum
    ''' of the same name, with a different XML namespace, so values cross between them only by
    ''' explicit conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Enum pf_osoba
        
        F
        
        P
    End Enum
    
    ''' <summary>
    ''' Declared here and again in AresStandard, with t as member 0 and therefore the default of an
    ''' unset field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Enum tzu_osoba
        
        t
        
        z
    End Enum
    
End Namespace
