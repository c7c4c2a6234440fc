' Object model that XmlSerializer maps to and from a second dokument layout. The root dokument
' element, with no namespace, carries a hlavicka of type hlavickaType, a telo of type teloType and
' the optional appendixRemoved attribute. hlavickaType groups identifying, contact, date and count
' values, mostly as strings written verbatim. druhHlaseniaType holds three Decimals, and r4Type
' holds thirteen Decimal boxes used for dietaMesiace inside dietaUdajeType. Every property only
' reads or writes its field, so formatting and validation are left to callers. Apart from
' dokument, the classes carry no XmlType or XmlRoot attribute, so their type names are their class
' names and element names come from the referring property.
Namespace rh2023

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=False)> _
    Partial Public Class dokument

        ''' <summary>
        ''' Element hlavicka holding an hlavickaType. The element name comes from the property,
        ''' while the class name serves only as the XML type name.
        ''' </summary>
        Private hlavickaField As hlavickaType

        ''' <summary>
        ''' telo of type teloType; like hlavicka, it is omitted from the output when Nothing.
        ''' </summary>
        Private teloField As teloType

        ''' <summary>
        ''' Same attribute and Specified pairing as DuPrehlad2026.dokument. appendixRemoved is
        ''' written as an attribute only while appendixRemovedFieldSpecified is True, and as a Byte
        ''' it holds 0 to 255.
        ''' </summary>
        Private appendixRemovedField As Byte

        ''' <summary>
        ''' XmlIgnore on its property keeps this flag out of the XML. Reading sets it True only when
        ''' the appendixRemoved attribute was present.
        ''' </summary>
        Private appendixRemovedFieldSpecified As Boolean

        '''<remarks/>
        Public Property hlavicka() As hlavickaType
            Get
                Return Me.hlavickaField
            End Get
            Set(value As hlavickaType)
                Me.hlavickaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property telo() As teloType
            Get
                Return Me.teloField
            End Get
            Set(value As teloType)
                Me.teloField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property appendixRemoved() As Byte
            Get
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
                Me.appendixRemovedFieldSpecified = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class hlavickaType

        ''' <summary>
        ''' dic is text, kept exactly as given, including leading zeros.
        ''' </summary>
        Private dicField As String

        ''' <summary>
        ''' druhHlasenia is a nested druhHlaseniaType. Once this object is set, all three of its
        ''' Decimal members are written.
        ''' </summary>
        Private druhHlaseniaField As druhHlaseniaType

        ''' <summary>
        ''' zdanovacieObdobie is a zdanovacieObdobieType reference, omitted from the output when
        ''' Nothing.
        ''' </summary>
        Private zdanovacieObdobieField As zdanovacieObdobieType

        ''' <summary>
        ''' fo, po, sidlo and dedicZastupca are separate nested objects. Each is omitted when
        ''' Nothing, and none depends on another here.
        ''' </summary>
        Private foField As foType

        Private poField As poType

        Private sidloField As sidloType

        Private dedicZastupcaField As dedicZastupcaType

        ''' <summary>
        ''' tel and email are strings written verbatim, with no format check.
        ''' </summary>
        Private telField As String

        Private emailField As String

        ''' <summary>
        ''' datumZuctovania and datumVyhlasenia are dates kept as text, so no parsing or conversion
        ''' happens on read or write.
        ''' </summary>
        Private datumZuctovaniaField As String

        ''' <summary>
        ''' osobitneZaznamy and vypracoval are nested objects, omitted when Nothing.
        ''' </summary>
        Private osobitneZaznamyField As osobitneZaznamyType

        Private vypracovalField As vypracovalType

        ''' <summary>
        ''' Page and count values held as strings. A value such as 003 round-trips unchanged, and a
        ''' non-numeric value is not rejected here. Any arithmetic on them needs an explicit
        ''' conversion by the caller.
        ''' </summary>
        Private pocetStranC4Field As String

        ''' <summary>
        ''' pocetStranC5 follows the same text rule as pocetStranC4; the two are not compared or
        ''' summed anywhere here.
        ''' </summary>
        Private pocetStranC5Field As String

        Private pocetZamC4Field As String

        Private pocetZamC5Field As String

        ''' <summary>
        ''' pocetZamBonus33a pairs with suma33a, and pocetZamRekreacia with sumaRekreacia, by name
        ''' only. Nothing here keeps a count and its amount consistent.
        ''' </summary>
        Private pocetZamBonus33aField As String

        ''' <summary>
        ''' Amount as text, written exactly as stored, including whatever decimal separator was
        ''' used.
        ''' </summary>
        Private suma33aField As String

        ''' <summary>
        ''' pocetZamRekreacia and sumaRekreacia are both text. An empty string produces an empty
        ''' element, while Nothing omits the element.
        ''' </summary>
        Private pocetZamRekreaciaField As String

        Private sumaRekreaciaField As String

        Private datumVyhlaseniaField As String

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
        Public Property druhHlasenia() As druhHlaseniaType
            Get
                Return Me.druhHlaseniaField
            End Get
            Set(value As druhHlaseniaType)
                Me.druhHlaseniaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property zdanovacieObdobie() As zdanovacieObdobieType
            Get
                Return Me.zdanovacieObdobieField
            End Get
            Set(value As zdanovacieObdobieType)
                Me.zdanovacieObdobieField = value
            End Set
        End Property

        '''<remarks/>
        Public Property fo() As foType
            Get
                Return Me.foField
            End Get
            Set(value As foType)
                Me.foField = value
            End Set
        End Property

        '''<remarks/>
        Public Property po() As poType
            Get
                Return Me.poField
            End Get
            Set(value As poType)
                Me.poField = value
            End Set
        End Property

        '''<remarks/>
        Public Property sidlo() As sidloType
            Get
                Return Me.sidloField
            End Get
            Set(value As sidloType)
                Me.sidloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dedicZastupca() As dedicZastupcaType
            Get
                Return Me.dedicZastupcaField
            End Get
            Set(value As dedicZastupcaType)
                Me.dedicZastupcaField = value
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

        '''<remarks/>
        Public Property datumZuctovania() As String
            Get
                Return Me.datumZuctovaniaField
            End Get
            Set(value As String)
                Me.datumZuctovaniaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property osobitneZaznamy() As osobitneZaznamyType
            Get
                Return Me.osobitneZaznamyField
            End Get
            Set(value As osobitneZaznamyType)
                Me.osobitneZaznamyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property vypracoval() As vypracovalType
            Get
                Return Me.vypracovalField
            End Get
            Set(value As vypracovalType)
                Me.vypracovalField = value
            End Set
        End Property

        '''<remarks/>
        Public Property pocetStranC4() As String
            Get
                Return Me.pocetStranC4Field
            End Get
            Set(value As String)
                Me.pocetStranC4Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property pocetStranC5() As String
            Get
                Return Me.pocetStranC5Field
            End Get
            Set(value As String)
                Me.pocetStranC5Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property pocetZamC4() As String
            Get
                Return Me.pocetZamC4Field
            End Get
            Set(value As String)
                Me.pocetZamC4Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property pocetZamC5() As String
            Get
                Return Me.pocetZamC5Field
            End Get
            Set(value As String)
                Me.pocetZamC5Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property pocetZamBonus33a() As String
            Get
                Return Me.pocetZamBonus33aField
            End Get
            Set(value As String)
                Me.pocetZamBonus33aField = value
            End Set
        End Property

        '''<remarks/>
        Public Property suma33a() As String
            Get
                Return Me.suma33aField
            End Get
            Set(value As String)
                Me.suma33aField = value
            End Set
        End Property

        '''<remarks/>
        Public Property pocetZamRekreacia() As String
            Get
                Return Me.pocetZamRekreaciaField
            End Get
            Set(value As String)
                Me.pocetZamRekreaciaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property sumaRekreacia() As String
            Get
                Return Me.sumaRekreaciaField
            End Get
            Set(value As String)
                Me.sumaRekreaciaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property datumVyhlasenia() As String
            Get
                Return Me.datumVyhlaseniaField
            End Get
            Set(value As String)
                Me.datumVyhlaseniaField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class druhHlaseniaType

        ''' <summary>
        ''' rh, oh and dh are Decimals with no Specified companions, so all three are always
        ''' written. An unset one appears as 0, and a reader cannot tell it from an explicit 0.
        ''' </summary>
        Private rhField As Decimal

        Private ohField As Decimal

        Private dhField As Decimal

        '''<remarks/>
        Public Property rh() As Decimal
            Get
                Return Me.rhField
            End Get
            Set(value As Decimal)
                Me.rhField = value
            End Set
        End Property

        '''<remarks/>
        Public Property oh() As Decimal
            Get
                Return Me.ohField
            End Get
            Set(value As Decimal)
                Me.ohField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dh() As Decimal
            Get
                Return Me.dhField
            End Get
            Set(value As Decimal)
                Me.dhField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class dietaUdajeType

        ''' <summary>
        ''' zamRodneCislo, zamIc, dietaRodneCislo and dietaMenoPriezv are strings written verbatim
        ''' and omitted when Nothing.
        ''' </summary>
        Private zamRodneCisloField As String

        ''' <summary>
        ''' zamIc is a separate string from zamRodneCislo. Both may be set, and nothing here chooses
        ''' between them.
        ''' </summary>
        Private zamIcField As String

        Private dietaRodneCisloField As String

        Private dietaMenoPriezvField As String

        ''' <summary>
        ''' Reference to an r4Type. When Nothing, the whole dietaMesiace element is left out;
        ''' otherwise all thirteen of its boxes are written.
        ''' </summary>
        Private dietaMesiaceField As r4Type

        '''<remarks/>
        Public Property zamRodneCislo() As String
            Get
                Return Me.zamRodneCisloField
            End Get
            Set(value As String)
                Me.zamRodneCisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property zamIc() As String
            Get
                Return Me.zamIcField
            End Get
            Set(value As String)
                Me.zamIcField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dietaRodneCislo() As String
            Get
                Return Me.dietaRodneCisloField
            End Get
            Set(value As String)
                Me.dietaRodneCisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dietaMenoPriezv() As String
            Get
                Return Me.dietaMenoPriezvField
            End Get
            Set(value As String)
                Me.dietaMenoPriezvField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dietaMesiace() As r4Type
            Get
                Return Me.dietaMesiaceField
            End Get
            Set(value As r4Type)
                Me.dietaMesiaceField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class r4Type

        ''' <summary>
        ''' r4Type holds thirteen Decimals, box00 through box12, each written as its own element.
        ''' Having no Specified flags, all are emitted whenever the r4Type is. Setting only box03 =
        ''' 1 still writes box00 through box12, with twelve of them 0.
        ''' </summary>
        Private box00Field As Decimal

        Private box01Field As Decimal

        Private box02Field As Decimal

        Private box03Field As Decimal

        Private box04Field As Decimal

        Private box05Field As Decimal

        Private box06Field As Decimal

        Private box07Field As Decimal

        Private box08Field As Decimal

        Private box09Field As Decimal

        Private box10Field As Decimal

        Private box11Field As Decimal

        ''' <summary>
        ''' Input text that is not a valid decimal in this or any other box makes deserialization
        ''' throw.
        ''' </summary>
        Private box12Field As Decimal

        '''<remarks/>
        Public Property box00() As Decimal
            Get
                ' Returns 0 whether box00 was set to 0 or never assigned; the class keeps no
                ' record of which.
                Return Me.box00Field
            End Get
            Set(value As Decimal)
                Me.box00Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box01() As Decimal
            Get
                Return Me.box01Field
            End Get
            Set(value As Decimal)
                Me.box01Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box02() As Decimal
            Get
                Return Me.box02Field
            End Get
            Set(value As Decimal)
                Me.box02Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box03() As Decimal
            Get
                Return Me.box03Field
            End Get
            Set(value As Decimal)
                Me.box03Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box04() As Decimal
            Get
                Return Me.box04Field
            End Get
            Set(value As Decimal)
                Me.box04Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box05() As Decimal
            Get
                Return Me.box05Field
            End Get
            Set(value As Decimal)
                Me.box05Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box06() As Decimal
            Get
                Return Me.box06Field
            End Get
            Set(value As Decimal)
                Me.box06Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box07() As Decimal
            Get
                Return Me.box07Field
            End Get
            Set(value As Decimal)
                Me.box07Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box08() As Decimal
            Get
                Return Me.box08Field
            End Get
            Set(value As Decimal)
                Me.box08Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box09() As Decimal
            Get
                Return Me.box09Field
            End Get
            Set(value As Decimal)
                Me.box09Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box10() As Decimal
            Get
                Return Me.box10Field
            End Get
            Set(value As Decimal)
                Me.box10Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box11() As Decimal
            Get
                Return Me.box11Field
            End Get
            Set(value As Decimal)
                Me.box11Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property box12() As Decimal
            Get
                Return Me.box12Field
            End Get
            Set(value As Decimal)
                ' Stores the value unchanged. XmlSerializer writes Decimal culture-invariantly, so
                ' 0.5 is written as 0.5 on any locale.
                Me.box12Field = value
            End Set
        End Property

    End Class

End Namespace
