' Object model that XmlSerializer maps to and from an XML document whose root element is dokument,
' with no XML namespace. dokument holds hlavicka, telo and vyhotovil, and telo in turn holds
' cast1, cast2 and cast3. Each property only reads or writes a private backing field, so no
' checking or conversion happens here. Callers either build the tree and pass the root to an
' XmlSerializer, or get a filled tree back from one. A member left as Nothing is left out of the
' output, Decimal members are always written, and appendixRemoved is written only when its
' Specified flag is set.
Namespace DuPrehlad2026

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class dokument

        ''' <summary>
        ''' Written as the hlavicka child element of dokument. The element name comes from the
        ''' property, not from the class. When this is Nothing, XmlSerializer leaves the element
        ''' out, and after reading input without it the field stays Nothing.
        ''' </summary>
        Private hlavickaField As hlavicka

        ''' <summary>
        ''' telo is the container for cast1, cast2 and cast3, so every path to those parts goes
        ''' through this reference. Code reading them must first handle telo itself being Nothing.
        ''' </summary>
        Private teloField As telo

        ''' <summary>
        ''' vyhotovil is independent of hlavicka and telo: any of the three may be set or left
        ''' Nothing without changing how the others serialize.
        ''' </summary>
        Private vyhotovilField As vyhotovil

        ''' <summary>
        ''' Backs an XML attribute on dokument rather than a child element, because its property
        ''' carries XmlAttribute. As a Byte it holds 0 to 255, and attribute text outside that range
        ''' or not an integer makes deserialization throw.
        ''' </summary>
        Private appendixRemovedField As Byte

        ''' <summary>
        ''' Paired with appendixRemoved by the Specified naming rule that XmlSerializer follows. The
        ''' attribute is written only while this is True, and reading sets it True when the
        ''' attribute was present.
        ''' </summary>
        Private appendixRemovedFieldSpecified As Boolean

        '''<remarks/>
        Public Property hlavicka() As hlavicka
            Get
                ' Like every accessor in these classes, this only passes the field through.
                ' DebuggerStepThrough on the class makes the debugger step over such accessors
                ' instead of into them.
                Return Me.hlavickaField
            End Get
            Set(value As hlavicka)
                Me.hlavickaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property telo() As telo
            Get
                Return Me.teloField
            End Get
            Set(value As telo)
                Me.teloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property vyhotovil() As vyhotovil
            Get
                Return Me.vyhotovilField
            End Get
            Set(value As vyhotovil)
                Me.vyhotovilField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property appendixRemoved() As Byte
            Get
                ' Returns 0 when the attribute was absent on input, which looks the same as an
                ' explicit 0. Check appendixRemovedSpecified to tell the two apart.
                Return Me.appendixRemovedField
            End Get
            Set(value As Byte)
                Me.appendixRemovedField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property appendixRemovedSpecified() As Boolean
            Get
                Return Me.appendixRemovedFieldSpecified
            End Get
            Set(value As Boolean)
                ' Must be set True together with appendixRemoved for the value to be emitted. For
                ' example, appendixRemoved = 1 with this flag False gives a dokument element with
                ' no attribute. XmlIgnore keeps the flag itself out of the XML.
                Me.appendixRemovedFieldSpecified = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class hlavicka

        ''' <summary>
        ''' XmlRoot here also lets a hlavicka be serialized by itself with root element hlavicka;
        ''' inside dokument only the property name decides the element name. dic is text, so leading
        ''' zeros and length are kept exactly, and nothing checks its format.
        ''' </summary>
        Private dicField As String

        ''' <summary>
        ''' A reference to a nested object, so the whole druhPrehladu element vanishes from the
        ''' output when this is Nothing.
        ''' </summary>
        Private druhPrehladuField As druhPrehladu

        ''' <summary>
        ''' zdanovacieObdobie is also an object reference and follows the same omission rule.
        ''' Nothing here links it to the date in datumZisteniaOP.
        ''' </summary>
        Private zdanovacieObdobieField As zdanovacieObdobie

        ''' <summary>
        ''' Date carried as plain text. Whatever string is stored is written as is, and reading does
        ''' no DateTime parsing, so the caller owns the format.
        ''' </summary>
        Private datumZisteniaOPField As String

        ''' <summary>
        ''' fo and po are separate members, and nothing here ties them together. Setting both writes
        ''' both elements, and setting neither writes neither.
        ''' </summary>
        Private foField As fo

        Private poField As po

        ''' <summary>
        ''' sidlo and podava each keep their own address values; no code copies one into the other.
        ''' </summary>
        Private sidloField As sidlo

        Private podavaField As podava

        ''' <summary>
        ''' An empty string still yields an empty tel element, whereas Nothing omits it. This
        ''' matters when the consumer treats the two differently.
        ''' </summary>
        Private telField As String

        ''' <summary>
        ''' Stored without any format check, so an invalid address is serialized exactly as given.
        ''' </summary>
        Private emailField As String

        '''<remarks/>
        Public Property dic() As String
            Get
                Return Me.dicField
            End Get
            Set(value As String)
                Me.dicField = value
            End Set
        End Property

        '''<remarks/>
        Public Property druhPrehladu() As druhPrehladu
            Get
                Return Me.druhPrehladuField
            End Get
            Set(value As druhPrehladu)
                Me.druhPrehladuField = value
            End Set
        End Property

        '''<remarks/>
        Public Property zdanovacieObdobie() As zdanovacieObdobie
            Get
                Return Me.zdanovacieObdobieField
            End Get
            Set(value As zdanovacieObdobie)
                Me.zdanovacieObdobieField = value
            End Set
        End Property

        '''<remarks/>
        Public Property datumZisteniaOP() As String
            Get
                Return Me.datumZisteniaOPField
            End Get
            Set(value As String)
                Me.datumZisteniaOPField = value
            End Set
        End Property

        '''<remarks/>
        Public Property fo() As fo
            Get
                Return Me.foField
            End Get
            Set(value As fo)
                Me.foField = value
            End Set
        End Property

        '''<remarks/>
        Public Property po() As po
            Get
                Return Me.poField
            End Get
            Set(value As po)
                Me.poField = value
            End Set
        End Property

        '''<remarks/>
        Public Property sidlo() As sidlo
            Get
                Return Me.sidloField
            End Get
            Set(value As sidlo)
                Me.sidloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property podava() As podava
            Get
                Return Me.podavaField
            End Get
            Set(value As podava)
                Me.podavaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property tel() As String
            Get
                Return Me.telField
            End Get
            Set(value As String)
                Me.telField = value
            End Set
        End Property

        '''<remarks/>
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set(value As String)
                Me.emailField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class fo

        ''' <summary>
        ''' Four name parts, each written as its own element. titul and titulZa are separate
        ''' strings, so either can be Nothing while the others are written.
        ''' </summary>
        Private priezviskoField As String

        Private menoField As String

        Private titulField As String

        Private titulZaField As String

        '''<remarks/>
        Public Property priezvisko() As String
            Get
                Return Me.priezviskoField
            End Get
            Set(value As String)
                Me.priezviskoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property meno() As String
            Get
                Return Me.menoField
            End Get
            Set(value As String)
                Me.menoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property titul() As String
            Get
                Return Me.titulField
            End Get
            Set(value As String)
                Me.titulField = value
            End Set
        End Property

        '''<remarks/>
        Public Property titulZa() As String
            Get
                Return Me.titulZaField
            End Get
            Set(value As String)
                Me.titulZaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class sidlo

        ''' <summary>
        ''' Address parts are held as text. cislo may therefore contain letters or slashes, and psc
        ''' keeps a leading zero or an inner space exactly.
        ''' </summary>
        Private ulicaField As String

        Private cisloField As String

        Private pscField As String

        Private obecField As String

        ''' <summary>
        ''' stat is free text like the rest; nothing restricts it to a list of codes.
        ''' </summary>
        Private statField As String

        '''<remarks/>
        Public Property ulica() As String
            Get
                Return Me.ulicaField
            End Get
            Set(value As String)
                Me.ulicaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property cislo() As String
            Get
                Return Me.cisloField
            End Get
            Set(value As String)
                Me.cisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property psc() As String
            Get
                Return Me.pscField
            End Get
            Set(value As String)
                Me.pscField = value
            End Set
        End Property

        '''<remarks/>
        Public Property obec() As String
            Get
                Return Me.obecField
            End Get
            Set(value As String)
                Me.obecField = value
            End Set
        End Property

        '''<remarks/>
        Public Property stat() As String
            Get
                Return Me.statField
            End Get
            Set(value As String)
                Me.statField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class podava

        ''' <summary>
        ''' podava puts name fields like those of fo, identifier fields, and address fields like
        ''' those of sidlo into one flat type. Its address is therefore written as direct children
        ''' of podava, not as a nested sidlo element.
        ''' </summary>
        Private priezviskoField As String

        Private menoField As String

        Private titulField As String

        Private titulZaField As String

        ''' <summary>
        ''' rodneCislo and datumNarodenia are strings, so neither is parsed or checked when written
        ''' or read.
        ''' </summary>
        Private rodneCisloField As String

        Private datumNarodeniaField As String

        Private dicField As String

        ''' <summary>
        ''' obchodneMeno and pravnaForma sit beside the personal name fields. Filling one group does
        ''' not clear the other, and both are written if both are set.
        ''' </summary>
        Private obchodneMenoField As String

        Private pravnaFormaField As String

        Private ulicaField As String

        Private cisloField As String

        Private pscField As String

        Private obecField As String

        Private statField As String

        '''<remarks/>
        Public Property priezvisko() As String
            Get
                Return Me.priezviskoField
            End Get
            Set(value As String)
                Me.priezviskoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property meno() As String
            Get
                Return Me.menoField
            End Get
            Set(value As String)
                Me.menoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property titul() As String
            Get
                Return Me.titulField
            End Get
            Set(value As String)
                Me.titulField = value
            End Set
        End Property

        '''<remarks/>
        Public Property titulZa() As String
            Get
                Return Me.titulZaField
            End Get
            Set(value As String)
                Me.titulZaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rodneCislo() As String
            Get
                Return Me.rodneCisloField
            End Get
            Set(value As String)
                Me.rodneCisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property datumNarodenia() As String
            Get
                Return Me.datumNarodeniaField
            End Get
            Set(value As String)
                Me.datumNarodeniaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dic() As String
            Get
                Return Me.dicField
            End Get
            Set(value As String)
                Me.dicField = value
            End Set
        End Property

        '''<remarks/>
        Public Property obchodneMeno() As String
            Get
                Return Me.obchodneMenoField
            End Get
            Set(value As String)
                Me.obchodneMenoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property pravnaForma() As String
            Get
                Return Me.pravnaFormaField
            End Get
            Set(value As String)
                Me.pravnaFormaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ulica() As String
            Get
                Return Me.ulicaField
            End Get
            Set(value As String)
                Me.ulicaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property cislo() As String
            Get
                Return Me.cisloField
            End Get
            Set(value As String)
                Me.cisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property psc() As String
            Get
                Return Me.pscField
            End Get
            Set(value As String)
                Me.pscField = value
            End Set
        End Property

        '''<remarks/>
        Public Property obec() As String
            Get
                Return Me.obecField
            End Get
            Set(value As String)
                Me.obecField = value
            End Set
        End Property

        '''<remarks/>
        Public Property stat() As String
            Get
                Return Me.statField
            End Get
            Set(value As String)
                Me.statField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class telo

        ''' <summary>
        ''' Each part is an independent reference, and a Nothing part yields no element. A telo with
        ''' only cast3 filled serializes with a single cast3 child.
        ''' </summary>
        Private cast1Field As cast1

        Private cast2Field As cast2

        Private cast3Field As cast3

        '''<remarks/>
        Public Property cast1() As cast1
            Get
                Return Me.cast1Field
            End Get
            Set(value As cast1)
                Me.cast1Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property cast2() As cast2
            Get
                Return Me.cast2Field
            End Get
            Set(value As cast2)
                Me.cast2Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property cast3() As cast3
            Get
                Return Me.cast3Field
            End Get
            Set(value As cast3)
                Me.cast3Field = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class cast1

        ''' <summary>
        ''' r00 through r08 are strings, so amounts keep whatever digits and decimal separator the
        ''' caller puts in. Only r08b is numeric in this class.
        ''' </summary>
        Private r00Field As String

        ''' <summary>
        ''' r01 and r01a are nested objects rather than strings. Each becomes a child element with
        ''' its own content and is omitted when Nothing.
        ''' </summary>
        Private r01Field As r01

        Private r01aField As r01a

        Private r01bField As String

        Private r02Field As String

        Private r03Field As String

        Private r04Field As String

        Private r05Field As String

        Private r06Field As String

        Private r07Field As String

        Private r08Field As String

        ''' <summary>
        ''' As a value type with no Specified companion, r08b is always written and appears as 0 if
        ''' never assigned. XmlSerializer formats Decimal culture-invariantly, so 12.5 is written as
        ''' 12.5 on any locale.
        ''' </summary>
        Private r08bField As Decimal

        '''<remarks/>
        Public Property r00() As String
            Get
                Return Me.r00Field
            End Get
            Set(value As String)
                Me.r00Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r01() As r01
            Get
                Return Me.r01Field
            End Get
            Set(value As r01)
                Me.r01Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r01a() As r01a
            Get
                Return Me.r01aField
            End Get
            Set(value As r01a)
                Me.r01aField = value
            End Set
        End Property

        '''<remarks/>
        Public Property r01b() As String
            Get
                Return Me.r01bField
            End Get
            Set(value As String)
                Me.r01bField = value
            End Set
        End Property

        '''<remarks/>
        Public Property r02() As String
            Get
                Return Me.r02Field
            End Get
            Set(value As String)
                Me.r02Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r03() As String
            Get
                Return Me.r03Field
            End Get
            Set(value As String)
                Me.r03Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r04() As String
            Get
                Return Me.r04Field
            End Get
            Set(value As String)
                Me.r04Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r05() As String
            Get
                Return Me.r05Field
            End Get
            Set(value As String)
                Me.r05Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r06() As String
            Get
                Return Me.r06Field
            End Get
            Set(value As String)
                Me.r06Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r07() As String
            Get
                Return Me.r07Field
            End Get
            Set(value As String)
                Me.r07Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r08() As String
            Get
                Return Me.r08Field
            End Get
            Set(value As String)
                Me.r08Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r08b() As Decimal
            Get
                Return Me.r08bField
            End Get
            Set(value As Decimal)
                Me.r08bField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class cast2

        ''' <summary>
        ''' Six string rows. The element names come from the properties rA to rF, not from the
        ''' lowercase field names, so renaming a property changes the XML.
        ''' </summary>
        Private raField As String

        Private rbField As String

        Private rcField As String

        Private rdField As String

        Private reField As String

        Private rfField As String

        '''<remarks/>
        Public Property rA() As String
            Get
                Return Me.raField
            End Get
            Set(value As String)
                Me.raField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rB() As String
            Get
                Return Me.rbField
            End Get
            Set(value As String)
                Me.rbField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rC() As String
            Get
                Return Me.rcField
            End Get
            Set(value As String)
                Me.rcField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rD() As String
            Get
                Return Me.rdField
            End Get
            Set(value As String)
                Me.rdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rE() As String
            Get
                Return Me.reField
            End Get
            Set(value As String)
                Me.reField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rF() As String
            Get
                Return Me.rfField
            End Get
            Set(value As String)
                Me.rfField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class cast3

        ''' <summary>
        ''' The same poukazat class backs all three members, and each is written under its property
        ''' name. The XmlRoot name on poukazat therefore applies only when a poukazat is serialized
        ''' by itself.
        ''' </summary>
        Private poukazatBonusField As poukazat

        Private poukazatPremiuField As poukazat

        Private poukazatBonusNaUrokyField As poukazat

        ''' <summary>
        ''' sposobPlatby is a nested object, dropped from the output when Nothing, independently of
        ''' the three poukazat members.
        ''' </summary>
        Private sposobPlatbyField As sposobPlatby

        ''' <summary>
        ''' The field is iBANField but the property is IBAN, and the XML element takes the property
        ''' name IBAN. The value is text with no checksum or length check.
        ''' </summary>
        Private iBANField As String

        '''<remarks/>
        Public Property poukazatBonus() As poukazat
            Get
                Return Me.poukazatBonusField
            End Get
            Set(value As poukazat)
                Me.poukazatBonusField = value
            End Set
        End Property

        '''<remarks/>
        Public Property poukazatPremiu() As poukazat
            Get
                Return Me.poukazatPremiuField
            End Get
            Set(value As poukazat)
                Me.poukazatPremiuField = value
            End Set
        End Property

        '''<remarks/>
        Public Property poukazatBonusNaUroky() As poukazat
            Get
                Return Me.poukazatBonusNaUrokyField
            End Get
            Set(value As poukazat)
                Me.poukazatBonusNaUrokyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property sposobPlatby() As sposobPlatby
            Get
                Return Me.sposobPlatbyField
            End Get
            Set(value As sposobPlatby)
                Me.sposobPlatbyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property IBAN() As String
            Get
                Return Me.iBANField
            End Get
            Set(value As String)
                Me.iBANField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlRootAttribute("poukazatBonus", Namespace:="", IsNullable:=False)> _
    Partial Public Class poukazat

        ''' <summary>
        ''' This class has no XmlType attribute, so XmlSerializer gives it the type name poukazat.
        ''' ziadam is a Decimal without a Specified flag, so it is always written, as 0 when unset:
        ''' a poukazat with only suma assigned still emits a ziadam of 0.
        ''' </summary>
        Private ziadamField As Decimal

        ''' <summary>
        ''' suma is text, so an amount is written exactly as stored and omitted when Nothing.
        ''' </summary>
        Private sumaField As String

        '''<remarks/>
        Public Property ziadam() As Decimal
            Get
                ' Holds the Decimal read from the ziadam element. Input text that is not a valid
                ' decimal makes deserialization throw rather than yield 0.
                Return Me.ziadamField
            End Get
            Set(value As Decimal)
                Me.ziadamField = value
            End Set
        End Property

        '''<remarks/>
        Public Property suma() As String
            Get
                Return Me.sumaField
            End Get
            Set(value As String)
                Me.sumaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class vyhotovil

        ''' <summary>
        ''' Three independent strings. datumVyhotovenia is written verbatim, so its date format is
        ''' whatever the caller stored.
        ''' </summary>
        Private menoField As String

        Private telField As String

        Private datumVyhotoveniaField As String

        '''<remarks/>
        Public Property meno() As String
            Get
                Return Me.menoField
            End Get
            Set(value As String)
                Me.menoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property tel() As String
            Get
                Return Me.telField
            End Get
            Set(value As String)
                Me.telField = value
            End Set
        End Property

        '''<remarks/>
        Public Property datumVyhotovenia() As String
            Get
                Return Me.datumVyhotoveniaField
            End Get
            Set(value As String)
                Me.datumVyhotoveniaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class trvalyPobyt

        ''' <summary>
        ''' Same five address strings as sidlo, but a separate class. Values must be copied field by
        ''' field to move between the two, even though their XML shape matches.
        ''' </summary>
        Private ulicaField As String

        Private cisloField As String

        Private pscField As String

        Private obecField As String

        Private statField As String

        '''<remarks/>
        Public Property ulica() As String
            Get
                Return Me.ulicaField
            End Get
            Set(value As String)
                Me.ulicaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property cislo() As String
            Get
                Return Me.cisloField
            End Get
            Set(value As String)
                Me.cisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property psc() As String
            Get
                Return Me.pscField
            End Get
            Set(value As String)
                Me.pscField = value
            End Set
        End Property

        '''<remarks/>
        Public Property obec() As String
            Get
                Return Me.obecField
            End Get
            Set(value As String)
                Me.obecField = value
            End Set
        End Property

        '''<remarks/>
        Public Property stat() As String
            Get
                Return Me.statField
            End Get
            Set(value As String)
                Me.statField = value
            End Set
        End Property
    End Class

End Namespace
