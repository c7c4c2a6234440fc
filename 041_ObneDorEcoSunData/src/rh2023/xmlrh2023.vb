' Defines the object tree that XmlSerializer maps to and from XML, with teloType as the body.
' teloType holds single cast1, cast2 and cast3 sections, repeated cast4 and cast5 pages, a refund
' request and a child list. Each cast4 or cast5 page pairs a page counter with two person columns,
' and each column can carry its own child list. The classes are property bags with no logic.
' Element names come from the property names and are written in declaration order. Most leaves are
' String, so text passes through unchanged, and only a few members are Decimal. The Serializable
' attribute matters only to runtime field serialization, and XmlSerializer ignores it.
Imports System.Xml.Serialization

Namespace rh2023
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class castVrateniePoplatku

        ''' <summary>
        ''' ziadam, poukazka and ucet are Decimal value types, so they are always written, as 0 when
        ''' never set. If an element's text is not a valid xs:decimal, for example "12,50" with a
        ''' comma, deserialization throws InvalidOperationException. This object is reached through
        ''' teloType.ziadostVrateniePreplatku, so its element is named after that property, not
        ''' after this class.
        ''' </summary>
        Private ziadamField As Decimal

        Private poukazkaField As Decimal

        Private ucetField As Decimal

        ''' <summary>
        ''' iban and datum are plain strings, so no format is checked here in either direction.
        ''' Nothing omits the element when writing, and an absent element leaves Nothing after
        ''' reading.
        ''' </summary>
        Private ibanField As String

        Private datumField As String

        '''<remarks/>
        Public Property ziadam() As Decimal
            Get
                ' DebuggerStepThrough on the class makes the debugger step over these accessors
                ' instead of into them. This holds for every class here.
                Return Me.ziadamField
            End Get
            Set
                Me.ziadamField = value
            End Set
        End Property

        '''<remarks/>
        Public Property poukazka() As Decimal
            Get
                Return Me.poukazkaField
            End Get
            Set
                Me.poukazkaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ucet() As Decimal
            Get
                Return Me.ucetField
            End Get
            Set
                Me.ucetField = value
            End Set
        End Property

        '''<remarks/>
        Public Property iban() As String
            Get
                Return Me.ibanField
            End Get
            Set
                Me.ibanField = value
            End Set
        End Property

        '''<remarks/>
        Public Property datum() As String
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class c5stlpecType

        ''' <summary>
        ''' One column of a cast5Type page; cast5Type holds two of these as c5stlpec1 and c5stlpec2.
        ''' Every scalar here is a String, so sums such as c5r7suma or c5r8suma travel as text and
        ''' must be parsed before any arithmetic. The class relies on its implicit public
        ''' parameterless constructor, which XmlSerializer uses to create instances while reading.
        ''' Adding a constructor with parameters and no parameterless one would break
        ''' deserialization.
        ''' </summary>
        Private c5rodneCisloField As String

        Private c5icField As String

        Private c5doplnUdajField As String

        Private c5priezviskoField As String

        Private c5menoField As String

        Private c5ulicaField As String

        Private c5cisloField As String

        Private c5pscField As String

        Private c5obecField As String

        Private c5statField As String

        Private c5kodStatuField As String

        ''' <summary>
        ''' The c5r3a to c5r10 members are written in the order declared here. Moving a field and
        ''' its property changes the element order in the output.
        ''' </summary>
        Private c5r3aField As String

        Private c5r3bField As String

        Private c5r3cField As String

        Private c5r4aField As String

        Private c5r4bField As String

        Private c5r5Field As String

        Private c5r6Field As String

        ''' <summary>
        ''' c5r7suma and c5r7sumaDds are separate elements, and no member is derived from another.
        ''' Changing one leaves the other as it was.
        ''' </summary>
        Private c5r7sumaField As String

        Private c5r7sumaDdsField As String

        Private c5r8sumaField As String

        Private c5r8detiField As String

        Private c5r9Field As String

        Private c5r10Field As String

        ''' <summary>
        ''' The attribute on detiZoznam writes a wrapper element named detiZoznam with one
        ''' dietaUdaje child per array entry. Because IsNullable is False, Nothing entries in the
        ''' array are skipped. An empty array writes an empty wrapper, while Nothing writes no
        ''' wrapper at all. On reading, the array is rebuilt from the dietaUdaje children, so three
        ''' such children give a three-element array.
        ''' </summary>
        Private detiZoznamField() As dietaUdajeStranaType

        '''<remarks/>
        Public Property c5rodneCislo() As String
            Get
                Return Me.c5rodneCisloField
            End Get
            Set
                Me.c5rodneCisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5ic() As String
            Get
                Return Me.c5icField
            End Get
            Set
                Me.c5icField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5doplnUdaj() As String
            Get
                Return Me.c5doplnUdajField
            End Get
            Set
                Me.c5doplnUdajField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5priezvisko() As String
            Get
                Return Me.c5priezviskoField
            End Get
            Set
                Me.c5priezviskoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5meno() As String
            Get
                Return Me.c5menoField
            End Get
            Set
                Me.c5menoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5ulica() As String
            Get
                Return Me.c5ulicaField
            End Get
            Set
                Me.c5ulicaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5cislo() As String
            Get
                Return Me.c5cisloField
            End Get
            Set
                Me.c5cisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5psc() As String
            Get
                Return Me.c5pscField
            End Get
            Set
                Me.c5pscField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5obec() As String
            Get
                Return Me.c5obecField
            End Get
            Set
                Me.c5obecField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5stat() As String
            Get
                Return Me.c5statField
            End Get
            Set
                Me.c5statField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5kodStatu() As String
            Get
                Return Me.c5kodStatuField
            End Get
            Set
                Me.c5kodStatuField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r3a() As String
            Get
                Return Me.c5r3aField
            End Get
            Set
                Me.c5r3aField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r3b() As String
            Get
                Return Me.c5r3bField
            End Get
            Set
                Me.c5r3bField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r3c() As String
            Get
                Return Me.c5r3cField
            End Get
            Set
                Me.c5r3cField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r4a() As String
            Get
                Return Me.c5r4aField
            End Get
            Set
                Me.c5r4aField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r4b() As String
            Get
                Return Me.c5r4bField
            End Get
            Set
                Me.c5r4bField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r5() As String
            Get
                Return Me.c5r5Field
            End Get
            Set
                Me.c5r5Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r6() As String
            Get
                Return Me.c5r6Field
            End Get
            Set
                Me.c5r6Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r7suma() As String
            Get
                Return Me.c5r7sumaField
            End Get
            Set
                Me.c5r7sumaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r7sumaDds() As String
            Get
                Return Me.c5r7sumaDdsField
            End Get
            Set
                Me.c5r7sumaDdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r8suma() As String
            Get
                Return Me.c5r8sumaField
            End Get
            Set
                Me.c5r8sumaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r8deti() As String
            Get
                Return Me.c5r8detiField
            End Get
            Set
                Me.c5r8detiField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r9() As String
            Get
                Return Me.c5r9Field
            End Get
            Set
                Me.c5r9Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5r10() As String
            Get
                Return Me.c5r10Field
            End Get
            Set
                Me.c5r10Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("dietaUdaje", IsNullable:=False)>
        Public Property detiZoznam() As dietaUdajeStranaType()
            Get
                Return Me.detiZoznamField
            End Get
            Set
                ' The setter keeps the array reference itself, so changes made to that array after
                ' assignment show up when the object is serialized.
                Me.detiZoznamField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class dietaUdajeStranaType

        ''' <summary>
        ''' One child entry inside a column's detiZoznam, written as a dietaUdaje element.
        ''' dietaRodneCislo and dietaMenoPriezv are text. dietaMesiace uses r4Type, the same type as
        ''' stlpecType.r4, so one nested shape appears under each child and also directly on a cast4
        ''' column.
        ''' </summary>
        Private dietaRodneCisloField As String

        Private dietaMenoPriezvField As String

        ''' <summary>
        ''' When this is Nothing, the dietaMesiace element is left out entirely on output.
        ''' </summary>
        Private dietaMesiaceField As r4Type

        '''<remarks/>
        Public Property dietaRodneCislo() As String
            Get
                Return Me.dietaRodneCisloField
            End Get
            Set
                Me.dietaRodneCisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dietaMenoPriezv() As String
            Get
                Return Me.dietaMenoPriezvField
            End Get
            Set
                Me.dietaMenoPriezvField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dietaMesiace() As r4Type
            Get
                Return Me.dietaMesiaceField
            End Get
            Set
                Me.dietaMesiaceField = value
            End Set
        End Property
    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class c5stranaType

        ''' <summary>
        ''' Page counter for one cast5Type page, with c5aktualna and c5celkovo as free text. Nothing
        ''' here checks that c5aktualna does not exceed c5celkovo, or that the pages in
        ''' teloType.cast5 are numbered in sequence. Whoever fills the array must set both values on
        ''' each page.
        ''' </summary>
        Private c5aktualnaField As String

        Private c5celkovoField As String

        '''<remarks/>
        Public Property c5aktualna() As String
            Get
                Return Me.c5aktualnaField
            End Get
            Set
                Me.c5aktualnaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5celkovo() As String
            Get
                Return Me.c5celkovoField
            End Get
            Set
                Me.c5celkovoField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class cast5Type

        ''' <summary>
        ''' One page of the repeated cast5 section. Each entry of teloType.cast5 becomes its own
        ''' cast5 element. It has the same shape as cast4Type but uses the c5-prefixed types, whose
        ''' element names differ, so cast4 and cast5 objects cannot be swapped.
        ''' </summary>
        Private c5stranaField As c5stranaType

        ''' <summary>
        ''' c5stlpec1 and c5stlpec2 are separate references. Assigning one c5stlpecType object to
        ''' both writes its values twice, and a later change to that object affects both columns.
        ''' </summary>
        Private c5stlpec1Field As c5stlpecType

        Private c5stlpec2Field As c5stlpecType

        '''<remarks/>
        Public Property c5strana() As c5stranaType
            Get
                Return Me.c5stranaField
            End Get
            Set
                Me.c5stranaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5stlpec1() As c5stlpecType
            Get
                Return Me.c5stlpec1Field
            End Get
            Set
                Me.c5stlpec1Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property c5stlpec2() As c5stlpecType
            Get
                Return Me.c5stlpec2Field
            End Get
            Set
                Me.c5stlpec2Field = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class stlpecType

        ''' <summary>
        ''' One column of a cast4Type page; cast4Type holds two of these as stlpec1 and stlpec2.
        ''' Unlike c5stlpecType, it nests r4 as an object and stores r8ano as a Decimal. Every other
        ''' scalar is a String that passes through unchanged.
        ''' </summary>
        Private rodneCisloField As String

        Private icField As String

        Private priezviskoField As String

        Private menoField As String

        Private ulicaField As String

        Private cisloField As String

        Private pscField As String

        Private obecField As String

        Private statField As String

        Private kodStatuField As String

        Private r3aField As String

        Private r3bField As String

        ''' <summary>
        ''' r4 is the only nested object among the scalar members. When it is Nothing, no r4 element
        ''' is written, and after reading a document without one it stays Nothing.
        ''' </summary>
        Private r4Field As r4Type

        Private r5aField As String

        Private r5bField As String

        Private r6Field As String

        Private r7sumaField As String

        Private r7detiField As String

        ''' <summary>
        ''' Because r8ano is a Decimal, it is always written; an unset value produces 0. Reading
        ''' text that is not a valid xs:decimal makes deserialization throw.
        ''' </summary>
        Private r8anoField As Decimal

        ''' <summary>
        ''' Follows the same wrapper rules as c5stlpecType.detiZoznam: an outer detiZoznam element
        ''' with dietaUdaje items, where Nothing entries are skipped.
        ''' </summary>
        Private detiZoznamField() As dietaUdajeStranaType

        '''<remarks/>
        Public Property rodneCislo() As String
            Get
                Return Me.rodneCisloField
            End Get
            Set
                Me.rodneCisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ic() As String
            Get
                Return Me.icField
            End Get
            Set
                Me.icField = value
            End Set
        End Property

        '''<remarks/>
        Public Property priezvisko() As String
            Get
                Return Me.priezviskoField
            End Get
            Set
                Me.priezviskoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property meno() As String
            Get
                Return Me.menoField
            End Get
            Set
                Me.menoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ulica() As String
            Get
                Return Me.ulicaField
            End Get
            Set
                Me.ulicaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property cislo() As String
            Get
                Return Me.cisloField
            End Get
            Set
                Me.cisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property psc() As String
            Get
                Return Me.pscField
            End Get
            Set
                Me.pscField = value
            End Set
        End Property

        '''<remarks/>
        Public Property obec() As String
            Get
                Return Me.obecField
            End Get
            Set
                Me.obecField = value
            End Set
        End Property

        '''<remarks/>
        Public Property stat() As String
            Get
                Return Me.statField
            End Get
            Set
                Me.statField = value
            End Set
        End Property

        '''<remarks/>
        Public Property kodStatu() As String
            Get
                Return Me.kodStatuField
            End Get
            Set
                Me.kodStatuField = value
            End Set
        End Property

        '''<remarks/>
        Public Property r3a() As String
            Get
                Return Me.r3aField
            End Get
            Set
                Me.r3aField = value
            End Set
        End Property

        '''<remarks/>
        Public Property r3b() As String
            Get
                Return Me.r3bField
            End Get
            Set
                Me.r3bField = value
            End Set
        End Property

        '''<remarks/>
        Public Property r4() As r4Type
            Get
                Return Me.r4Field
            End Get
            Set
                Me.r4Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r5a() As String
            Get
                Return Me.r5aField
            End Get
            Set
                Me.r5aField = value
            End Set
        End Property

        '''<remarks/>
        Public Property r5b() As String
            Get
                Return Me.r5bField
            End Get
            Set
                Me.r5bField = value
            End Set
        End Property

        '''<remarks/>
        Public Property r6() As String
            Get
                Return Me.r6Field
            End Get
            Set
                Me.r6Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r7suma() As String
            Get
                Return Me.r7sumaField
            End Get
            Set
                Me.r7sumaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property r7deti() As String
            Get
                Return Me.r7detiField
            End Get
            Set
                Me.r7detiField = value
            End Set
        End Property

        '''<remarks/>
        Public Property r8ano() As Decimal
            Get
                Return Me.r8anoField
            End Get
            Set
                Me.r8anoField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("dietaUdaje", IsNullable:=False)>
        Public Property detiZoznam() As dietaUdajeStranaType()
            Get
                Return Me.detiZoznamField
            End Get
            Set
                Me.detiZoznamField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class stranaType

        ''' <summary>
        ''' Page counter for one cast4Type page. It has the same shape as c5stranaType but writes
        ''' the unprefixed element names aktualna and celkovo, so the two types are not
        ''' interchangeable for the serializer.
        ''' </summary>
        Private aktualnaField As String

        Private celkovoField As String

        '''<remarks/>
        Public Property aktualna() As String
            Get
                Return Me.aktualnaField
            End Get
            Set
                Me.aktualnaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property celkovo() As String
            Get
                Return Me.celkovoField
            End Get
            Set
                Me.celkovoField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class cast4Type

        ''' <summary>
        ''' One page of the repeated cast4 section: a stranaType counter plus two stlpecType
        ''' columns. For example, three cast4Type entries in teloType.cast4 produce three sibling
        ''' cast4 elements in the body, each with its own strana, stlpec1 and stlpec2.
        ''' </summary>
        Private stranaField As stranaType

        Private stlpec1Field As stlpecType

        Private stlpec2Field As stlpecType

        '''<remarks/>
        Public Property strana() As stranaType
            Get
                Return Me.stranaField
            End Get
            Set
                Me.stranaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property stlpec1() As stlpecType
            Get
                Return Me.stlpec1Field
            End Get
            Set
                Me.stlpec1Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property stlpec2() As stlpecType
            Get
                Return Me.stlpec2Field
            End Get
            Set
                Me.stlpec2Field = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class cast3Type

        ''' <summary>
        ''' Six text members. Element names come from the property names rA to rF, not from the
        ''' lower-case backing fields, so the XML shows rA rather than ra.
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
                ' Renaming a property changes its element name, even if the backing field stays
                ' the same.
                Return Me.raField
            End Get
            Set
                Me.raField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rB() As String
            Get
                Return Me.rbField
            End Get
            Set
                Me.rbField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rC() As String
            Get
                Return Me.rcField
            End Get
            Set
                Me.rcField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rD() As String
            Get
                Return Me.rdField
            End Get
            Set
                Me.rdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rE() As String
            Get
                Return Me.reField
            End Get
            Set
                Me.reField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rF() As String
            Get
                Return Me.rfField
            End Get
            Set
                Me.rfField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class cast2Type

        ''' <summary>
        ''' Two text members whose element names, r12 and r13, continue after cast1Type's r11.
        ''' </summary>
        Private r12Field As String

        Private r13Field As String

        '''<remarks/>
        Public Property r12() As String
            Get
                Return Me.r12Field
            End Get
            Set
                Me.r12Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r13() As String
            Get
                Return Me.r13Field
            End Get
            Set
                Me.r13Field = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class cast1Type

        ''' <summary>
        ''' Thirteen text members: r00 to r11 plus r01a. Declaration order places r01a between r01
        ''' and r02 in the written XML.
        ''' </summary>
        Private r00Field As String

        Private r01Field As String

        Private r01aField As String

        Private r02Field As String

        Private r03Field As String

        Private r04Field As String

        Private r05Field As String

        Private r06Field As String

        Private r07Field As String

        Private r08Field As String

        Private r09Field As String

        Private r10Field As String

        Private r11Field As String

        '''<remarks/>
        Public Property r00() As String
            Get
                Return Me.r00Field
            End Get
            Set
                Me.r00Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r01() As String
            Get
                Return Me.r01Field
            End Get
            Set
                Me.r01Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r01a() As String
            Get
                Return Me.r01aField
            End Get
            Set
                Me.r01aField = value
            End Set
        End Property

        '''<remarks/>
        Public Property r02() As String
            Get
                Return Me.r02Field
            End Get
            Set
                Me.r02Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r03() As String
            Get
                Return Me.r03Field
            End Get
            Set
                Me.r03Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r04() As String
            Get
                Return Me.r04Field
            End Get
            Set
                Me.r04Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r05() As String
            Get
                Return Me.r05Field
            End Get
            Set
                Me.r05Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r06() As String
            Get
                Return Me.r06Field
            End Get
            Set
                Me.r06Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r07() As String
            Get
                Return Me.r07Field
            End Get
            Set
                Me.r07Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r08() As String
            Get
                Return Me.r08Field
            End Get
            Set
                Me.r08Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r09() As String
            Get
                Return Me.r09Field
            End Get
            Set
                Me.r09Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r10() As String
            Get
                Return Me.r10Field
            End Get
            Set
                Me.r10Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property r11() As String
            Get
                Return Me.r11Field
            End Get
            Set
                Me.r11Field = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class teloType

        ''' <summary>
        ''' Body root tying the sections together. cast1, cast2, cast3 and ziadostVrateniePreplatku
        ''' are single child elements that are omitted when Nothing. cast4 and cast5 are flattened
        ''' arrays. detiZoznam is a wrapped list, so the body mixes two array styles.
        ''' </summary>
        Private cast1Field As cast1Type

        Private cast2Field As cast2Type

        Private cast3Field As cast3Type

        ''' <summary>
        ''' XmlElementAttribute on cast4 writes each array entry as a sibling cast4 element with no
        ''' wrapper. When reading, consecutive cast4 elements are gathered back into this array. For
        ''' example, two pages give cast4 followed by cast4 directly under the body.
        ''' </summary>
        Private cast4Field() As cast4Type

        ''' <summary>
        ''' cast5 follows the same flattened form as cast4, with each entry written as a sibling
        ''' cast5 element.
        ''' </summary>
        Private cast5Field() As cast5Type

        ''' <summary>
        ''' The element is named ziadostVrateniePreplatku after the property, while its content
        ''' follows castVrateniePoplatku.
        ''' </summary>
        Private ziadostVrateniePreplatkuField As castVrateniePoplatku

        ''' <summary>
        ''' This list holds dietaUdajeType items, not the dietaUdajeStranaType used inside columns.
        ''' Both are wrapped as detiZoznam with dietaUdaje children, so the element names match but
        ''' the item types differ.
        ''' </summary>
        Private detiZoznamField() As dietaUdajeType

        '''<remarks/>
        Public Property cast1() As cast1Type
            Get
                Return Me.cast1Field
            End Get
            Set
                Me.cast1Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property cast2() As cast2Type
            Get
                Return Me.cast2Field
            End Get
            Set
                Me.cast2Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property cast3() As cast3Type
            Get
                Return Me.cast3Field
            End Get
            Set
                Me.cast3Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("cast4")>
        Public Property cast4() As cast4Type()
            Get
                Return Me.cast4Field
            End Get
            Set
                ' The setter stores the given array reference; resizing requires assigning a new
                ' array, because .NET arrays have a fixed length.
                Me.cast4Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("cast5")>
        Public Property cast5() As cast5Type()
            Get
                Return Me.cast5Field
            End Get
            Set
                Me.cast5Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property ziadostVrateniePreplatku() As castVrateniePoplatku
            Get
                Return Me.ziadostVrateniePreplatkuField
            End Get
            Set
                Me.ziadostVrateniePreplatkuField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("dietaUdaje", IsNullable:=False)>
        Public Property detiZoznam() As dietaUdajeType()
            Get
                Return Me.detiZoznamField
            End Get
            Set
                Me.detiZoznamField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class vypracovalType

        ''' <summary>
        ''' Three text members: kto, dna and tel. dna is a String, so no date parsing or format
        ''' check happens on read or write.
        ''' </summary>
        Private ktoField As String

        Private dnaField As String

        Private telField As String

        '''<remarks/>
        Public Property kto() As String
            Get
                Return Me.ktoField
            End Get
            Set
                Me.ktoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dna() As String
            Get
                Return Me.dnaField
            End Get
            Set
                Me.dnaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property tel() As String
            Get
                Return Me.telField
            End Get
            Set
                Me.telField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class osobitneZaznamyType

        ''' <summary>
        ''' uvadzam is a Decimal and is always written, for example "1" when set to 1 and "0" when
        ''' never set. zaznam is text and is omitted when Nothing.
        ''' </summary>
        Private uvadzamField As Decimal

        Private zaznamField As String

        '''<remarks/>
        Public Property uvadzam() As Decimal
            Get
                Return Me.uvadzamField
            End Get
            Set
                Me.uvadzamField = value
            End Set
        End Property

        '''<remarks/>
        Public Property zaznam() As String
            Get
                Return Me.zaznamField
            End Get
            Set
                Me.zaznamField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class dedicZastupcaType

        ''' <summary>
        ''' Combines personal name fields with a nested poType under obchodneMeno, followed by
        ''' address fields with the same names and order as sidloType, declared inline here. When
        ''' obchodneMeno is filled, that name appears at two levels: the obchodneMeno element of
        ''' this type contains poType's own obchodneMeno element.
        ''' </summary>
        Private priezviskoField As String

        Private menoField As String

        Private titulField As String

        Private titulZaField As String

        Private rodneCisloField As String

        ''' <summary>
        ''' datumNarodenia and dic are plain text, so their content is not validated here.
        ''' </summary>
        Private datumNarodeniaField As String

        Private dicField As String

        ''' <summary>
        ''' A Nothing poType omits the whole obchodneMeno element. Setting it with both inner values
        ''' Nothing still writes an empty obchodneMeno element.
        ''' </summary>
        Private obchodneMenoField As poType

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
            Set
                Me.priezviskoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property meno() As String
            Get
                Return Me.menoField
            End Get
            Set
                Me.menoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property titul() As String
            Get
                Return Me.titulField
            End Get
            Set
                Me.titulField = value
            End Set
        End Property

        '''<remarks/>
        Public Property titulZa() As String
            Get
                Return Me.titulZaField
            End Get
            Set
                Me.titulZaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rodneCislo() As String
            Get
                Return Me.rodneCisloField
            End Get
            Set
                Me.rodneCisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property datumNarodenia() As String
            Get
                Return Me.datumNarodeniaField
            End Get
            Set
                Me.datumNarodeniaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property dic() As String
            Get
                Return Me.dicField
            End Get
            Set
                Me.dicField = value
            End Set
        End Property

        '''<remarks/>
        Public Property obchodneMeno() As poType
            Get
                Return Me.obchodneMenoField
            End Get
            Set
                Me.obchodneMenoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ulica() As String
            Get
                Return Me.ulicaField
            End Get
            Set
                Me.ulicaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property cislo() As String
            Get
                Return Me.cisloField
            End Get
            Set
                Me.cisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property psc() As String
            Get
                Return Me.pscField
            End Get
            Set
                Me.pscField = value
            End Set
        End Property

        '''<remarks/>
        Public Property obec() As String
            Get
                Return Me.obecField
            End Get
            Set
                Me.obecField = value
            End Set
        End Property

        '''<remarks/>
        Public Property stat() As String
            Get
                Return Me.statField
            End Get
            Set
                Me.statField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class poType

        ''' <summary>
        ''' Two text members, obchodneMeno and pravnaForma, omitted individually when Nothing.
        ''' </summary>
        Private obchodneMenoField As String

        Private pravnaFormaField As String

        '''<remarks/>
        Public Property obchodneMeno() As String
            Get
                Return Me.obchodneMenoField
            End Get
            Set
                Me.obchodneMenoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property pravnaForma() As String
            Get
                Return Me.pravnaFormaField
            End Get
            Set
                Me.pravnaFormaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class sidloType

        ''' <summary>
        ''' Five address members with the same names and order as the last five members of
        ''' dedicZastupcaType, so values can be copied member for member between the two types.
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
            Set
                Me.ulicaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property cislo() As String
            Get
                Return Me.cisloField
            End Get
            Set
                Me.cisloField = value
            End Set
        End Property

        '''<remarks/>
        Public Property psc() As String
            Get
                Return Me.pscField
            End Get
            Set
                Me.pscField = value
            End Set
        End Property

        '''<remarks/>
        Public Property obec() As String
            Get
                Return Me.obecField
            End Get
            Set
                Me.obecField = value
            End Set
        End Property

        '''<remarks/>
        Public Property stat() As String
            Get
                Return Me.statField
            End Get
            Set
                Me.statField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class foType

        ''' <summary>
        ''' Four name members matching the first four of dedicZastupcaType: priezvisko, meno, titul
        ''' and titulZa, in the same order.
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
            Set
                Me.priezviskoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property meno() As String
            Get
                Return Me.menoField
            End Get
            Set
                Me.menoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property titul() As String
            Get
                Return Me.titulField
            End Get
            Set
                Me.titulField = value
            End Set
        End Property

        '''<remarks/>
        Public Property titulZa() As String
            Get
                Return Me.titulZaField
            End Get
            Set
                Me.titulZaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code")>
    Public Class zdanovacieObdobieType

        ''' <summary>
        ''' rok and datumDDP are text. rok is not parsed, so no numeric range or year check is
        ''' applied, and any string is written exactly as given.
        ''' </summary>
        Private rokField As String

        Private datumDDPField As String

        '''<remarks/>
        Public Property rok() As String
            Get
                Return Me.rokField
            End Get
            Set
                Me.rokField = value
            End Set
        End Property

        '''<remarks/>
        Public Property datumDDP() As String
            Get
                Return Me.datumDDPField
            End Get
            Set
                Me.datumDDPField = value
            End Set
        End Property
    End Class


End Namespace
