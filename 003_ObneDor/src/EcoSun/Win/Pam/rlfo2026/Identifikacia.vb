' Defines the classes that XmlSerializer maps to and from the registration-list XML, all bound to
' one XML namespace. The root list, ZoznamRLZecType, holds an array of RegListZecType entries.
' Each entry pairs an IdentifikaciaFO block with a typRegListuFO wrapper, whose Item holds exactly
' one of the five record kinds (prihlaska, zmena, odhlaska, prerusenie, zruseniePrihlasky). The
' serializer chooses the element name from the object's runtime type. Optional value-type members
' use a paired XxxSpecified flag, which the caller must set to true, or the value is left out of
' the output. Dates are plain strings, passed through without parsing or format checks.
Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam.rlfo2026

''' <summary>
''' Holds the extra personal details carried inside a prihlaska record. Every property is a plain
''' get/set over its backing field, with no validation. XmlSerializer therefore writes exactly what
''' the caller stored, and reading fills only the fields whose elements were present.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class IdentifikaciaFODoplnok
    
    ''' <summary>
    ''' Like the other String fields, a Nothing value makes XmlSerializer omit the element entirely,
    ''' while an empty string still produces an empty element.
    ''' </summary>
    Private rodPriezviskoField As String
    
    Private miestoNarodeniaField As String
    
    Private statPField As String
    
    Private statNarodeniaField As String
    
    ''' <summary>
    ''' An unset enum field holds the enum's zero value. That value is only written when
    ''' pohlavieFieldSpecified is True.
    ''' </summary>
    Private pohlavieField As PohlavieType
    
    ''' <summary>
    ''' XmlSerializer pairs this flag with pohlavie by the Specified-suffix naming convention. When
    ''' reading, it becomes True only if the element was present, so False distinguishes "absent"
    ''' from the zero enum value.
    ''' </summary>
    Private pohlavieFieldSpecified As Boolean
    
    ''' <summary>
    ''' There is no Specified companion for this field or par7ods2Field. Both are always written, so
    ''' a never-assigned value still appears in the XML as 0.
    ''' </summary>
    Private zamSUcastouField As Integer
    
    Private par7ods2Field As Integer
    
    ''' <summary>
    ''' Optional integer. Its value is emitted only while obecPolicajtFieldSpecified is True, so
    ''' assigning obecPolicajt alone does not put it in the output.
    ''' </summary>
    Private obecPolicajtField As Integer
    
    Private obecPolicajtFieldSpecified As Boolean
    
    ''' <summary>
    ''' Follows the same optional pattern as pohlavie: the enum value is written only when
    ''' zecPomerFieldSpecified is True.
    ''' </summary>
    Private zecPomerField As ZecPomerType
    
    Private zecPomerFieldSpecified As Boolean
    
    Private trenerField As Integer
    
    Private trenerFieldSpecified As Boolean

    Public Property rodPriezvisko() As String
        Get
            Return Me.rodPriezviskoField
        End Get
        Set
            Me.rodPriezviskoField = value
        End Set
    End Property

    Public Property miestoNarodenia() As String
        Get
            Return Me.miestoNarodeniaField
        End Get
        Set
            Me.miestoNarodeniaField = value
        End Set
    End Property

    Public Property statP() As String
        Get
            Return Me.statPField
        End Get
        Set
            Me.statPField = value
        End Set
    End Property

    Public Property statNarodenia() As String
        Get
            Return Me.statNarodeniaField
        End Get
        Set
            Me.statNarodeniaField = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this property does not set pohlavieSpecified. A caller who sets pohlavie must also
    ''' set pohlavieSpecified = True, or the element is silently dropped on write.
    ''' </summary>
    Public Property pohlavie() As PohlavieType
        Get
            Return Me.pohlavieField
        End Get
        Set
            Me.pohlavieField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer reads it only to decide
    ''' whether pohlavie is written, and sets it when reading.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property pohlavieSpecified() As Boolean
        Get
            Return Me.pohlavieFieldSpecified
        End Get
        Set
            Me.pohlavieFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Always serialized, because nothing controls its presence. For example, a new instance
    ''' serializes with zamSUcastou written as 0.
    ''' </summary>
    Public Property zamSUcastou() As Integer
        Get
            Return Me.zamSUcastouField
        End Get
        Set
            Me.zamSUcastouField = value
        End Set
    End Property

    Public Property par7ods2() As Integer
        Get
            Return Me.par7ods2Field
        End Get
        Set
            Me.par7ods2Field = value
        End Set
    End Property

    ''' <summary>
    ''' When deserializing a document without this element, the value stays 0 and
    ''' obecPolicajtSpecified stays False. Check the flag rather than the number.
    ''' </summary>
    Public Property obecPolicajt() As Integer
        Get
            Return Me.obecPolicajtField
        End Get
        Set
            Me.obecPolicajtField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property obecPolicajtSpecified() As Boolean
        Get
            Return Me.obecPolicajtFieldSpecified
        End Get
        Set
            Me.obecPolicajtFieldSpecified = value
        End Set
    End Property

    Public Property zecPomer() As ZecPomerType
        Get
            Return Me.zecPomerField
        End Get
        Set
            Me.zecPomerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zecPomerSpecified() As Boolean
        Get
            Return Me.zecPomerFieldSpecified
        End Get
        Set
            Me.zecPomerFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Optional integer with the same rule as obecPolicajt: for example, trener = 1 with
    ''' trenerSpecified = False produces no trener element.
    ''' </summary>
    Public Property trener() As Integer
        Get
            Return Me.trenerField
        End Get
        Set
            Me.trenerField = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this flag True with trener never assigned emits trener as 0, because the flag alone
    ''' controls presence.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property trenerSpecified() As Boolean
        Get
            Return Me.trenerFieldSpecified
        End Get
        Set
            Me.trenerFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Holds the person-identification block that every RegListZecType entry carries in identFO. Its
''' String members are written only when they are non-Nothing, in the order the properties are
''' declared.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class IdentifikaciaFO
    
    Private icpvField As String
    
    Private rcField As String
    
    Private priezviskoField As String
    
    Private menoField As String
    
    ''' <summary>
    ''' The date is kept as text. XmlSerializer does not convert or check it, so the caller must
    ''' supply the exact format the receiving schema expects.
    ''' </summary>
    Private datumNarodeniaField As String
    
    ''' <summary>
    ''' Optional integer, written only while priznakCudzinecFieldSpecified is True.
    ''' </summary>
    Private priznakCudzinecField As Integer
    
    Private priznakCudzinecFieldSpecified As Boolean
    
    Private telefonField As String
    
    Private emailField As String

    Public Property icpv() As String
        Get
            Return Me.icpvField
        End Get
        Set
            Me.icpvField = value
        End Set
    End Property

    Public Property rc() As String
        Get
            Return Me.rcField
        End Get
        Set
            Me.rcField = value
        End Set
    End Property

    Public Property priezvisko() As String
        Get
            Return Me.priezviskoField
        End Get
        Set
            Me.priezviskoField = value
        End Set
    End Property

    Public Property meno() As String
        Get
            Return Me.menoField
        End Get
        Set
            Me.menoField = value
        End Set
    End Property

    Public Property datumNarodenia() As String
        Get
            Return Me.datumNarodeniaField
        End Get
        Set
            Me.datumNarodeniaField = value
        End Set
    End Property

    Public Property priznakCudzinec() As Integer
        Get
            Return Me.priznakCudzinecField
        End Get
        Set
            Me.priznakCudzinecField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set to True together with priznakCudzinec for the flag value to reach the XML. When
    ''' reading, it tells whether the element was present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property priznakCudzinecSpecified() As Boolean
        Get
            Return Me.priznakCudzinecFieldSpecified
        End Get
        Set
            Me.priznakCudzinecFieldSpecified = value
        End Set
    End Property

    Public Property telefon() As String
        Get
            Return Me.telefonField
        End Get
        Set
            Me.telefonField = value
        End Set
    End Property

    Public Property email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
End Class

''' <summary>
''' Represents one list entry. identFO and typRegListuFO become child elements, and typRL becomes an
''' XML attribute on the entry element itself.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecType
    
    Private identFOField As IdentifikaciaFO
    
    Private typRegListuFOField As RegListZecTypeTypRegListuFO
    
    ''' <summary>
    ''' An enum with no Specified companion, so this attribute is always written. Its unset value is
    ''' the enum's zero member.
    ''' </summary>
    Private typRLField As TypRLType
    
    Public Property identFO() As IdentifikaciaFO
        Get
            Return Me.identFOField
        End Get
        Set
            Me.identFOField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The wrapper object whose Item decides which record kind this entry contains. A Nothing
    ''' wrapper means the element is omitted.
    ''' </summary>
    Public Property typRegListuFO() As RegListZecTypeTypRegListuFO
        Get
            Return Me.typRegListuFOField
        End Get
        Set
            Me.typRegListuFOField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlAttribute moves this value from a child element to an attribute, so it cannot hold
    ''' complex content and is written even when left at its default.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property typRL() As TypRLType
        Get
            Return Me.typRLField
        End Get
        Set
            Me.typRLField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps an XML choice. AnonymousType marks it as having no named schema type of its own, existing
''' only as the content of typRegListuFO.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecTypeTypRegListuFO
    
    ''' <summary>
    ''' Typed as Object so that it can hold any one of the five record classes listed on Item.
    ''' </summary>
    Private itemField As [Object]
    
    ''' <summary>
    ''' The element name comes from the runtime type of the stored object. For example, storing a
    ''' RegListZecTypeTypRegListuFOZmena writes a zmena element, and reading a prihlaska element
    ''' yields a RegListZecTypeTypRegListuFOPrihlaska in Item. Storing any type not listed here
    ''' makes XmlSerializer throw InvalidOperationException.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("odhlaska", GetType(RegListZecTypeTypRegListuFOOdhlaska)),  _
     System.Xml.Serialization.XmlElementAttribute("prerusenie", GetType(RegListZecTypeTypRegListuFOPrerusenie)),  _
     System.Xml.Serialization.XmlElementAttribute("prihlaska", GetType(RegListZecTypeTypRegListuFOPrihlaska)),  _
     System.Xml.Serialization.XmlElementAttribute("zmena", GetType(RegListZecTypeTypRegListuFOZmena)),  _
     System.Xml.Serialization.XmlElementAttribute("zruseniePrihlasky", GetType(RegListZecTypeTypRegListuFOZruseniePrihlasky))>  _
    Public Property Item() As [Object]
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
End Class

''' <summary>
''' Another single-choice wrapper, used within the odhlaska record, selecting one of three variants.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhl
    
    Private itemField As [Object]
    
    ''' <summary>
    ''' A zecDOdhl, zecNPOdhl or zecPPOdhl element is produced depending on which class Item holds.
    ''' Callers reading the value must test its type, for example with TypeOf, before casting.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("zecDOdhl", GetType(RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhlZecDOdhl)),  _
     System.Xml.Serialization.XmlElementAttribute("zecNPOdhl", GetType(RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhlZecNPOdhl)),  _
     System.Xml.Serialization.XmlElementAttribute("zecPPOdhl", GetType(RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhlZecPPOdhl))>  _
    Public Property Item() As [Object]
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
End Class

''' <summary>
''' Carries the zecDOdhl variant. It differs from the zecPPOdhl variant by using a
''' PoistenieZanikDType for zanik and by having an extra datVznikPV date.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhlZecDOdhl
    
    ''' <summary>
    ''' A nested complex object. Nothing omits the element, and the serializer recurses into it
    ''' otherwise.
    ''' </summary>
    Private zanikField As PoistenieZanikDType
    
    Private datVznikPVField As String
    
    Private typZecField As String
    
    Public Property zanik() As PoistenieZanikDType
        Get
            Return Me.zanikField
        End Get
        Set
            Me.zanikField = value
        End Set
    End Property
    
    Public Property datVznikPV() As String
        Get
            Return Me.datVznikPVField
        End Get
        Set
            Me.datVznikPVField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute of the variant's element. A Nothing string means the attribute is
    ''' omitted rather than written empty.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property typZec() As String
        Get
            Return Me.typZecField
        End Get
        Set
            Me.typZecField = value
        End Set
    End Property
End Class

''' <summary>
''' Carries the zecPPOdhl variant, with only a zanik block and the typZec attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhlZecPPOdhl
    
    Private zanikField As PoistenieZanikType
    
    Private typZecField As String
    
    Public Property zanik() As PoistenieZanikType
        Get
            Return Me.zanikField
        End Get
        Set
            Me.zanikField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property typZec() As String
        Get
            Return Me.typZecField
        End Get
        Set
            Me.typZecField = value
        End Set
    End Property
    
End Class

''' <summary>
''' Adds a typZec attribute to everything inherited from PrerusenieType. The serializer writes the
''' base-class members first, then this attribute, on the same element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecTypeTypRegListuFOPrerusenieTypPoistPrerusZecPrerus
    Inherits PrerusenieType
    
    Private typZecField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property typZec() As String
        Get
            Return Me.typZecField
        End Get
        Set
            Me.typZecField = value
        End Set
    End Property
End Class

''' <summary>
''' The prihlaska record. It bundles the supplementary identification, a permanent address, an
''' optional contact address and the insurance-type choice into four child elements, in declaration
''' order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecTypeTypRegListuFOPrihlaska
    
    Private identFODoplField As IdentifikaciaFODoplnok
    
    ''' <summary>
    ''' Uses its own address class here, whereas the zmena record uses AdresaType. The two records'
    ''' address objects are therefore not interchangeable.
    ''' </summary>
    Private adresaField As RegListZecTypeTypRegListuFOPrihlaskaAdresa
    
    ''' <summary>
    ''' Shares AdresaSKontaktomType with the zmena record, so the same object type can be reused for
    ''' both.
    ''' </summary>
    Private korAdresaField As AdresaSKontaktomType
    
    Private typPoistPrihlField As RegListZecTypeTypRegListuFOPrihlaskaTypPoistPrihl
    
    Public Property identFODopl() As IdentifikaciaFODoplnok
        Get
            Return Me.identFODoplField
        End Get
        Set
            Me.identFODoplField = value
        End Set
    End Property
    
    Public Property adresa() As RegListZecTypeTypRegListuFOPrihlaskaAdresa
        Get
            Return Me.adresaField
        End Get
        Set
            Me.adresaField = value
        End Set
    End Property
    
    Public Property korAdresa() As AdresaSKontaktomType
        Get
            Return Me.korAdresaField
        End Get
        Set
            Me.korAdresaField = value
        End Set
    End Property
    
    Public Property typPoistPrihl() As RegListZecTypeTypRegListuFOPrihlaskaTypPoistPrihl
        Get
            Return Me.typPoistPrihlField
        End Get
        Set
            Me.typPoistPrihlField = value
        End Set
    End Property
    
End Class

''' <summary>
''' The registration variant for the insurance section of prihlaska. It holds the account, several
''' date strings, a zanik block, work details and a typZec attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecTypeTypRegListuFOPrihlaskaTypPoistPrihlZecPrihl
    
    Private ucetField As UcetType
    
    Private datVznikPoistField As String
    
    Private datVznikPVField As String
    
    ''' <summary>
    ''' A Nothing value omits the zanik element. This class uses PoistenieZanikZecPaType, unlike the
    ''' odhlaska variants.
    ''' </summary>
    Private zanikField As PoistenieZanikZecPaType
    
    Private datOznUplatnOopField As String
    
    Private miestoVykonuPraceField As String
    
    Private druhVykonavanejPraceField As String
    
    ''' <summary>
    ''' A Decimal keeps fractional values exactly, for example 0.5. It is written only while
    ''' rozsahPracovnehoCasuFieldSpecified is True.
    ''' </summary>
    Private rozsahPracovnehoCasuField As Decimal
    
    Private rozsahPracovnehoCasuFieldSpecified As Boolean
    
    Private typZecField As String
    
    Public Property ucet() As UcetType
        Get
            Return Me.ucetField
        End Get
        Set
            Me.ucetField = value
        End Set
    End Property
    
    Public Property datVznikPoist() As String
        Get
            Return Me.datVznikPoistField
        End Get
        Set
            Me.datVznikPoistField = value
        End Set
    End Property
    
    Public Property datVznikPV() As String
        Get
            Return Me.datVznikPVField
        End Get
        Set
            Me.datVznikPVField = value
        End Set
    End Property
    
    Public Property zanik() As PoistenieZanikZecPaType
        Get
            Return Me.zanikField
        End Get
        Set
            Me.zanikField = value
        End Set
    End Property
    
    Public Property datOznUplatnOop() As String
        Get
            Return Me.datOznUplatnOopField
        End Get
        Set
            Me.datOznUplatnOopField = value
        End Set
    End Property
    
    Public Property miestoVykonuPrace() As String
        Get
            Return Me.miestoVykonuPraceField
        End Get
        Set
            Me.miestoVykonuPraceField = value
        End Set
    End Property
    
    Public Property druhVykonavanejPrace() As String
        Get
            Return Me.druhVykonavanejPraceField
        End Get
        Set
            Me.druhVykonavanejPraceField = value
        End Set
    End Property
    
    Public Property rozsahPracovnehoCasu() As Decimal
        Get
            Return Me.rozsahPracovnehoCasuField
        End Get
        Set
            Me.rozsahPracovnehoCasuField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set True alongside rozsahPracovnehoCasu. Otherwise even a nonzero value such as 20.5
    ''' is omitted from the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property rozsahPracovnehoCasuSpecified() As Boolean
        Get
            Return Me.rozsahPracovnehoCasuFieldSpecified
        End Get
        Set
            Me.rozsahPracovnehoCasuFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property typZec() As String
        Get
            Return Me.typZecField
        End Get
        Set
            Me.typZecField = value
        End Set
    End Property
    
End Class

''' <summary>
''' The zmena record. It carries changed identification, addresses and insurance data, plus a
''' datUplatnenia attribute on the zmena element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecTypeTypRegListuFOZmena
    
    ''' <summary>
    ''' Typed as IdentifikaciaFODoplnokZmena, not IdentifikaciaFODoplnok, so an instance taken from
    ''' a prihlaska record cannot be assigned here directly.
    ''' </summary>
    Private identFODoplZmenaField As IdentifikaciaFODoplnokZmena
    
    Private adresaField As AdresaType
    
    Private korAdresaField As AdresaSKontaktomType
    
    Private typPoistZmenaField As RegListZecTypeTypRegListuFOZmenaTypPoistZmena
    
    Private datUplatneniaField As String
    
    Public Property identFODoplZmena() As IdentifikaciaFODoplnokZmena
        Get
            Return Me.identFODoplZmenaField
        End Get
        Set
            Me.identFODoplZmenaField = value
        End Set
    End Property
    
    Public Property adresa() As AdresaType
        Get
            Return Me.adresaField
        End Get
        Set
            Me.adresaField = value
        End Set
    End Property
    
    Public Property korAdresa() As AdresaSKontaktomType
        Get
            Return Me.korAdresaField
        End Get
        Set
            Me.korAdresaField = value
        End Set
    End Property
    
    Public Property typPoistZmena() As RegListZecTypeTypRegListuFOZmenaTypPoistZmena
        Get
            Return Me.typPoistZmenaField
        End Get
        Set
            Me.typPoistZmenaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' An attribute holding a date as raw text. Nothing omits it, and no parsing or format check
    ''' takes place.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property datUplatnenia() As String
        Get
            Return Me.datUplatneniaField
        End Get
        Set
            Me.datUplatneniaField = value
        End Set
    End Property
End Class

''' <summary>
''' The change variant of the insurance section. Beyond the registration fields, it adds md, rd and
''' an end date, datOznUkoncUplatnOop. It has no creation dates.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecTypeTypRegListuFOZmenaTypPoistZmenaZecZmena
    
    Private ucetField As UcetType
    
    Private mdField As MDType
    
    Private rdField As RDType
    
    Private datOznUplatnOopField As String
    
    Private datOznUkoncUplatnOopField As String
    
    Private miestoVykonuPraceField As String
    
    Private druhVykonavanejPraceField As String
    
    ''' <summary>
    ''' Optional like its counterpart in the registration variant: the value counts only when
    ''' rozsahPracovnehoCasuFieldSpecified is True.
    ''' </summary>
    Private rozsahPracovnehoCasuField As Decimal
    
    Private rozsahPracovnehoCasuFieldSpecified As Boolean
    
    Private typZecField As String
    
    Public Property ucet() As UcetType
        Get
            Return Me.ucetField
        End Get
        Set
            Me.ucetField = value
        End Set
    End Property
    
    Public Property md() As MDType
        Get
            Return Me.mdField
        End Get
        Set
            Me.mdField = value
        End Set
    End Property
    
    Public Property rd() As RDType
        Get
            Return Me.rdField
        End Get
        Set
            Me.rdField = value
        End Set
    End Property
    
    Public Property datOznUplatnOop() As String
        Get
            Return Me.datOznUplatnOopField
        End Get
        Set
            Me.datOznUplatnOopField = value
        End Set
    End Property
    
    Public Property datOznUkoncUplatnOop() As String
        Get
            Return Me.datOznUkoncUplatnOopField
        End Get
        Set
            Me.datOznUkoncUplatnOopField = value
        End Set
    End Property
    
    Public Property miestoVykonuPrace() As String
        Get
            Return Me.miestoVykonuPraceField
        End Get
        Set
            Me.miestoVykonuPraceField = value
        End Set
    End Property
    
    Public Property druhVykonavanejPrace() As String
        Get
            Return Me.druhVykonavanejPraceField
        End Get
        Set
            Me.druhVykonavanejPraceField = value
        End Set
    End Property
    
    Public Property rozsahPracovnehoCasu() As Decimal
        Get
            Return Me.rozsahPracovnehoCasuField
        End Get
        Set
            Me.rozsahPracovnehoCasuField = value
        End Set
    End Property
    
    ''' <summary>
    ''' When reading, this is False if the element was absent, which leaves rozsahPracovnehoCasu at
    ''' 0 without that 0 having come from the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property rozsahPracovnehoCasuSpecified() As Boolean
        Get
            Return Me.rozsahPracovnehoCasuFieldSpecified
        End Get
        Set
            Me.rozsahPracovnehoCasuFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property typZec() As String
        Get
            Return Me.typZecField
        End Get
        Set
            Me.typZecField = value
        End Set
    End Property
End Class

''' <summary>
''' The cancellation variant. It pairs a poistenie block of dates with the typZec attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrusZecZrus
    
    ''' <summary>
    ''' A Nothing value omits the poistenie element, leaving only the typZec attribute on the
    ''' variant's element.
    ''' </summary>
    Private poistenieField As RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrusZecZrusPoistenie
    
    Private typZecField As String
    
    Public Property poistenie() As RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrusZecZrusPoistenie
        Get
            Return Me.poistenieField
        End Get
        Set
            Me.poistenieField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property typZec() As String
        Get
            Return Me.typZecField
        End Get
        Set
            Me.typZecField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds three date strings that the serializer writes as child elements in declaration order. Any
''' that are Nothing are skipped.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrusZecZrusPoistenie
    
    Private datVznikPoistField As String
    
    Private datZruseniaPoistField As String
    
    Private datVznikPVField As String
    
    Public Property datVznikPoist() As String
        Get
            Return Me.datVznikPoistField
        End Get
        Set
            Me.datVznikPoistField = value
        End Set
    End Property
    
    Public Property datZruseniaPoist() As String
        Get
            Return Me.datZruseniaPoistField
        End Get
        Set
            Me.datZruseniaPoistField = value
        End Set
    End Property
    
    Public Property datVznikPV() As String
        Get
            Return Me.datVznikPVField
        End Get
        Set
            Me.datVznikPVField = value
        End Set
    End Property
    
End Class

''' <summary>
''' The list container. On write, its array becomes a wrapping regListyZec element with one
''' regListZec child per entry.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class ZoznamRLZecType
    
    ''' <summary>
    ''' The array is owned by whoever assigns it. The property returns the same reference, so
    ''' changes to its elements show through.
    ''' </summary>
    Private regListyZecField() As RegListZecType
    
    ''' <summary>
    ''' XmlArrayItem renames each array element to regListZec. IsNullable False means a Nothing
    ''' entry is not written with an xsi:nil marker. A Nothing array omits the wrapper element
    ''' entirely, while an empty array writes an empty wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("regListZec", IsNullable:=false)>  _
    Public Property regListyZec() As RegListZecType()
        Get
            Return Me.regListyZecField
        End Get
        Set
            Me.regListyZecField = value
        End Set
    End Property
End Class

''' <summary>
''' Carries only an rc string. Like the other String members, a Nothing value leaves the element out
''' of the output.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Class FOsobaBaseType
    
    Private rcField As String
    
    Public Property rc() As String
        Get
            Return Me.rcField
        End Get
        Set
            Me.rcField = value
        End Set
    End Property
End Class

End Namespace
