Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam.eldp2015

    ''' <summary>
    ''' Groups the employer's identification as child elements icz, identifikator and nazov.
    ''' XmlSerializer writes them in property declaration order, so reordering the properties below
    ''' changes the output order the schema expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/eldpzec")> _
    Public Class IdentifikaciaZamestnavatelaType

        Private iczField As String

        ''' <summary>
        ''' Holds a nested object rather than a string. A Nothing value makes the serializer omit
        ''' the identifikator element entirely.
        ''' </summary>
        Private identifikatorField As identifikatorZamestnavatelaType

        Private nazovField As String

        Public Property icz() As String
            Get
                Return Me.iczField
            End Get
            Set(ByVal value As String)
                Me.iczField = value
            End Set
        End Property

        Public Property identifikator() As identifikatorZamestnavatelaType
            Get
                Return Me.identifikatorField
            End Get
            Set(ByVal value As identifikatorZamestnavatelaType)
                Me.identifikatorField = value
            End Set
        End Property

        Public Property nazov() As String
            Get
                Return Me.nazovField
            End Get
            Set(ByVal value As String)
                Me.nazovField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries exactly one identifier element, either dic or ico, both typed as string. Because
    ''' both alternatives share a type, the serializer cannot tell them apart by value and relies on
    ''' ItemElementName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/eldpzec")> _
    Public Class identifikatorZamestnavatelaType

        Private itemField As String

        ''' <summary>
        ''' If never assigned, this keeps the enum's default value, which may name a different
        ''' element than the caller intended. Set it together with itemField every time.
        ''' </summary>
        Private itemElementNameField As ItemChoiceType

        ''' <summary>
        ''' On writing, the serializer takes the element name from ItemElementName. For example,
        ''' Item = "12345678" with ItemElementName set to the ico member produces an ico element
        ''' with that text. On reading, the serializer fills Item and sets ItemElementName to
        ''' whichever element it found.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("dic", GetType(String)), _
        System.Xml.Serialization.XmlElementAttribute("ico", GetType(String)), _
        System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")> _
        Public Property Item() As String
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As String)
                Me.itemField = value
            End Set
        End Property

        ''' <summary>
        ''' Marked XmlIgnore so it never appears in the XML itself. It exists only as the choice
        ''' identifier named in Item's XmlChoiceIdentifierAttribute, and that name string must keep
        ''' matching this property's name.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ItemElementName() As ItemChoiceType
            Get
                Return Me.itemElementNameField
            End Get
            Set(ByVal value As ItemChoiceType)
                Me.itemElementNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes a contact person as four optional string elements: surname, first name, email and
    ''' phone, written in this order. Any property left as Nothing is omitted from the output.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/eldpzec")> _
    Public Class KontaktOsobaType

        Private priezviskoField As String

        Private menoField As String

        Private emailField As String

        Private telCisloField As String

        Public Property priezvisko() As String
            Get
                Return Me.priezviskoField
            End Get
            Set(ByVal value As String)
                Me.priezviskoField = value
            End Set
        End Property

        Public Property meno() As String
            Get
                Return Me.menoField
            End Get
            Set(ByVal value As String)
                Me.menoField = value
            End Set
        End Property

        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set(ByVal value As String)
                Me.emailField = value
            End Set
        End Property

        Public Property telCislo() As String
            Get
                Return Me.telCisloField
            End Get
            Set(ByVal value As String)
                Me.telCisloField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds an address as six string elements in the order ulica, supCislo, oCislo, obec, psc,
    ''' stat. No formatting or checks are applied to any of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/eldpzec")> _
    Public Class AdresaType

        Private ulicaField As String

        Private supCisloField As String

        Private oCisloField As String

        Private obecField As String

        Private pscField As String

        Private statField As String

        Public Property ulica() As String
            Get
                Return Me.ulicaField
            End Get
            Set(ByVal value As String)
                Me.ulicaField = value
            End Set
        End Property

        ''' <summary>
        ''' The schema type is positiveInteger, but the value is kept as a string, so this class
        ''' performs no numeric parsing or range check. The caller must supply a digit string that
        ''' fits the schema.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="positiveInteger")> _
        Public Property supCislo() As String
            Get
                Return Me.supCisloField
            End Get
            Set(ByVal value As String)
                Me.supCisloField = value
            End Set
        End Property

        Public Property oCislo() As String
            Get
                Return Me.oCisloField
            End Get
            Set(ByVal value As String)
                Me.oCisloField = value
            End Set
        End Property

        Public Property obec() As String
            Get
                Return Me.obecField
            End Get
            Set(ByVal value As String)
                Me.obecField = value
            End Set
        End Property

        Public Property psc() As String
            Get
                Return Me.pscField
            End Get
            Set(ByVal value As String)
                Me.pscField = value
            End Set
        End Property

        ''' <summary>
        ''' This stat element is what distinguishes this class from AdresaTType, which has the other
        ''' five elements but not this one.
        ''' </summary>
        Public Property stat() As String
            Get
                Return Me.statField
            End Get
            Set(ByVal value As String)
                Me.statField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Identifies the insured person with eight string elements followed by a nested adresa
    ''' element. All of them are written in declaration order, and any left as Nothing is skipped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/eldpzec")> _
    Public Class IdentifikaciaPoistencaType

        Private rcField As String

        Private priezviskoField As String

        Private menoField As String

        Private titulField As String

        Private rodPriezviskoField As String

        Private predPriezviskoField As String

        Private miestoNarodeniaField As String

        ''' <summary>
        ''' Kept as plain text with no DataType, so the date is written exactly as given. It is
        ''' neither parsed nor reformatted here.
        ''' </summary>
        Private datNarodeniaField As String

        ''' <summary>
        ''' Nested AdresaType. When this is Nothing, the whole adresa element is left out rather
        ''' than written empty.
        ''' </summary>
        Private adresaField As AdresaType

        Public Property rc() As String
            Get
                Return Me.rcField
            End Get
            Set(ByVal value As String)
                Me.rcField = value
            End Set
        End Property

        Public Property priezvisko() As String
            Get
                Return Me.priezviskoField
            End Get
            Set(ByVal value As String)
                Me.priezviskoField = value
            End Set
        End Property

        Public Property meno() As String
            Get
                Return Me.menoField
            End Get
            Set(ByVal value As String)
                Me.menoField = value
            End Set
        End Property

        Public Property titul() As String
            Get
                Return Me.titulField
            End Get
            Set(ByVal value As String)
                Me.titulField = value
            End Set
        End Property

        Public Property rodPriezvisko() As String
            Get
                Return Me.rodPriezviskoField
            End Get
            Set(ByVal value As String)
                Me.rodPriezviskoField = value
            End Set
        End Property

        Public Property predPriezvisko() As String
            Get
                Return Me.predPriezviskoField
            End Get
            Set(ByVal value As String)
                Me.predPriezviskoField = value
            End Set
        End Property

        Public Property miestoNarodenia() As String
            Get
                Return Me.miestoNarodeniaField
            End Get
            Set(ByVal value As String)
                Me.miestoNarodeniaField = value
            End Set
        End Property

        Public Property datNarodenia() As String
            Get
                Return Me.datNarodeniaField
            End Get
            Set(ByVal value As String)
                Me.datNarodeniaField = value
            End Set
        End Property

        Public Property adresa() As AdresaType
            Get
                Return Me.adresaField
            End Get
            Set(ByVal value As AdresaType)
                Me.adresaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Combines one record: the insured person, the insurance relationship and the insurance
    ''' periods as child elements, plus an optional opravny attribute. Each child is a separate
    ''' object that must be created and assigned before serialization, or it is omitted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/eldpzec")> _
    Public Class ELDPZecType

        Private poistenecField As IdentifikaciaPoistencaType

        Private poistVztahField As ELDPZecTypePoistVztah

        Private obdobiaPoistField As ELDPZecTypeObdobiaPoist

        Private opravnyField As ELDPZecTypeOpravny

        ''' <summary>
        ''' Pairs with opravnyField under the serializer's Specified convention. While this is
        ''' False, the opravny attribute is not written even if opravnyField holds a value.
        ''' </summary>
        Private opravnyFieldSpecified As Boolean

        Public Property poistenec() As IdentifikaciaPoistencaType
            Get
                Return Me.poistenecField
            End Get
            Set(ByVal value As IdentifikaciaPoistencaType)
                Me.poistenecField = value
            End Set
        End Property

        Public Property poistVztah() As ELDPZecTypePoistVztah
            Get
                Return Me.poistVztahField
            End Get
            Set(ByVal value As ELDPZecTypePoistVztah)
                Me.poistVztahField = value
            End Set
        End Property

        Public Property obdobiaPoist() As ELDPZecTypeObdobiaPoist
            Get
                Return Me.obdobiaPoistField
            End Get
            Set(ByVal value As ELDPZecTypeObdobiaPoist)
                Me.obdobiaPoistField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as an attribute on this element rather than as a child element. Its type comes
        ''' from outside this file.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property opravny() As ELDPZecTypeOpravny
            Get
                Return Me.opravnyField
            End Get
            Set(ByVal value As ELDPZecTypeOpravny)
                Me.opravnyField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML. After deserialization it is True only when the
        ''' opravny attribute was present in the input.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property opravnySpecified() As Boolean
            Get
                Return Me.opravnyFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.opravnyFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' AnonymousType means this maps to a type declared inline in the schema, so no named xsi type
    ''' is emitted for it. It holds the start date and one of two alternative ending elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/eldpzec")> _
    Public Class ELDPZecTypePoistVztah

        Private datVznikuField As String

        ''' <summary>
        ''' Typed as Object because it can hold two different types. The runtime type of the stored
        ''' value selects the element name on output.
        ''' </summary>
        Private itemField As Object

        Public Property datVzniku() As String
            Get
                Return Me.datVznikuField
            End Get
            Set(ByVal value As String)
                Me.datVznikuField = value
            End Set
        End Property

        ''' <summary>
        ''' A String value is written as datZaniku, and an ELDPZecTypePoistVztahTrva value is
        ''' written as trva. A value of any other type cannot be mapped to either element. On
        ''' reading, the serializer stores whichever alternative it found, so callers must
        ''' type-check Item before using it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("datZaniku", GetType(String)), _
        System.Xml.Serialization.XmlElementAttribute("trva", GetType(ELDPZecTypePoistVztahTrva))> _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                Me.itemField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds the list of insurance-period rows together with the datDovrseniaDV attribute on the
    ''' enclosing element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/eldpzec")> _
    Public Class ELDPZecTypeObdobiaPoist

        Private vzZaObdobiePoistField() As ELDPZecTypeObdobiaPoistVzZaObdobiePoist

        Private datDovrseniaDVField As String

        ''' <summary>
        ''' XmlElementAttribute on an array makes each entry a repeated vzZaObdobiePoist element
        ''' directly inside this element, with no wrapper element. A Nothing array writes no rows.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("vzZaObdobiePoist", GetType(ELDPZecTypeObdobiaPoistVzZaObdobiePoist))> _
        Public Property vzZaObdobiePoist() As ELDPZecTypeObdobiaPoistVzZaObdobiePoist()
            Get
                Return Me.vzZaObdobiePoistField
            End Get
            Set(ByVal value As ELDPZecTypeObdobiaPoistVzZaObdobiePoist())
                Me.vzZaObdobiePoistField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as an attribute of the enclosing element and kept as unparsed text.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property datDovrseniaDV() As String
            Get
                Return Me.datDovrseniaDVField
            End Get
            Set(ByVal value As String)
                Me.datDovrseniaDVField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One insurance-period row. Every member is mapped as an XML attribute, so a row serializes as
    ''' a single element with no child elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/eldpzec")> _
    Public Class ELDPZecTypeObdobiaPoistVzZaObdobiePoist

        Private rokField As String

        Private znakPoistField As ZnakPoistType

        ''' <summary>
        ''' When this is False, znakPoist is not written, whatever value the field holds. The
        ''' serializer sets it to True when it reads the attribute.
        ''' </summary>
        Private znakPoistFieldSpecified As Boolean

        Private datOdField As String

        Private datDoField As String

        ''' <summary>
        ''' Kept as text, so no numeric formatting is applied. Whether it is written is controlled
        ''' by vzDPFieldSpecified, not by whether the string is Nothing.
        ''' </summary>
        Private vzDPField As String

        ''' <summary>
        ''' Must be set to True for vzDP to be output. Assigning vzDP alone does not set this flag.
        ''' </summary>
        Private vzDPFieldSpecified As Boolean

        Private vzVylucField As String

        ''' <summary>
        ''' Same Specified rule as vzDP: vzVyluc is emitted only while this flag is True.
        ''' </summary>
        Private vzVylucFieldSpecified As Boolean

        ''' <summary>
        ''' Has no Specified flag, so a Nothing value is what omits the dniVyluc attribute.
        ''' </summary>
        Private dniVylucField As String

        <System.Xml.Serialization.XmlAttributeAttribute("rok")> _
        Public Property rok() As String
            Get
                Return Me.rokField
            End Get
            Set(ByVal value As String)
                Me.rokField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute("znakPoist")> _
        Public Property znakPoist() As ZnakPoistType
            Get
                Return Me.znakPoistField
            End Get
            Set(ByVal value As ZnakPoistType)
                Me.znakPoistField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property znakPoistSpecified() As Boolean
            Get
                Return Me.znakPoistFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.znakPoistFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute("datOd")> _
        Public Property datOd() As String
            Get
                Return Me.datOdField
            End Get
            Set(ByVal value As String)
                Me.datOdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute("datDo")> _
        Public Property datDo() As String
            Get
                Return Me.datDoField
            End Get
            Set(ByVal value As String)
                Me.datDoField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute("vzDP")> _
        Public Property vzDP() As String
            Get
                Return Me.vzDPField
            End Get
            Set(ByVal value As String)
                Me.vzDPField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property vzDPSpecified() As Boolean
            Get
                Return Me.vzDPFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.vzDPFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute("vzVyluc")> _
        Public Property vzVyluc() As String
            Get
                Return Me.vzVylucField
            End Get
            Set(ByVal value As String)
                Me.vzVylucField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property vzVylucSpecified() As Boolean
            Get
                Return Me.vzVylucFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.vzVylucFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Declared with the schema integer type but stored as a string, so the text is passed
        ''' through without conversion. The caller must supply a valid integer literal.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute("dniVyluc", DataType:="integer")> _
        Public Property dniVyluc() As String
            Get
                Return Me.dniVylucField
            End Get
            Set(ByVal value As String)
                Me.dniVylucField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' An address with five elements in the order ulica, supCislo, oCislo, obec, psc, and no stat
    ''' element, mapped to its own named schema type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/eldpzec")> _
    Public Class AdresaTType

        Private ulicaField As String

        Private supCisloField As String

        Private oCisloField As String

        Private obecField As String

        Private pscField As String

        Public Property ulica() As String
            Get
                Return Me.ulicaField
            End Get
            Set(ByVal value As String)
                Me.ulicaField = value
            End Set
        End Property

        ''' <summary>
        ''' As in AdresaType, the positiveInteger value is held as a string with no numeric check in
        ''' this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="positiveInteger")> _
        Public Property supCislo() As String
            Get
                Return Me.supCisloField
            End Get
            Set(ByVal value As String)
                Me.supCisloField = value
            End Set
        End Property

        Public Property oCislo() As String
            Get
                Return Me.oCisloField
            End Get
            Set(ByVal value As String)
                Me.oCisloField = value
            End Set
        End Property

        Public Property obec() As String
            Get
                Return Me.obecField
            End Get
            Set(ByVal value As String)
                Me.obecField = value
            End Set
        End Property

        Public Property psc() As String
            Get
                Return Me.pscField
            End Get
            Set(ByVal value As String)
                Me.pscField = value
            End Set
        End Property
    End Class

End Namespace
