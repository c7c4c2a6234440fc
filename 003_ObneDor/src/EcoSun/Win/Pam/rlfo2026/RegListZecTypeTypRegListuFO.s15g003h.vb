' The rlzec2026 types that ExportToXMLPam's RLFO 2026 export fills and that no file holds (the actions odhlaska,
' prerusenie, zruseniePrihlasky, the insurance wrappers typPoist* and the registration's adresa), written as the
' xsd-generated types beside them, with only the members the export sets.
Namespace EcoSun.Win.Pam.rlfo2026

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class RegListZecTypeTypRegListuFOOdhlaska

    ''' <summary>
    ''' Nothing until the export sets it, and while Nothing the serializer leaves the typPoistOdhl
    ''' element out of the Odhlaska element.
    ''' </summary>
    Private typPoistOdhlField As RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhl

    ''' <summary>
    ''' With no XmlElement attribute on it, the serializer writes this property as an element named
    ''' typPoistOdhl, after the property.
    ''' </summary>
    Public Property typPoistOdhl() As RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhl
        Get
            ' Hands out the stored object itself, so changes made through the returned reference
            ' reach the written XML.
            Return Me.typPoistOdhlField
        End Get
        Set
            ' Takes any value unchecked; setting Nothing drops the element and everything nested
            ' under it.
            Me.typPoistOdhlField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class RegListZecTypeTypRegListuFOOdhlaskaTypPoistOdhlZecNPOdhl

    ''' <summary>
    ''' Typed as the shared PoistenieZanikType rather than a class of its own, so its content
    ''' follows that type's members.
    ''' </summary>
    Private zanikField As PoistenieZanikType

    Public Property zanik() As PoistenieZanikType
        Get
            Return Me.zanikField
        End Get
        Set
            ' Setting a new PoistenieZanikType replaces the whole zanik block, not single values
            ' in it.
            Me.zanikField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class RegListZecTypeTypRegListuFOPrerusenie

    ''' <summary>
    ''' First of three levels: Prerusenie holds typPoistPrerus, which holds zecPrerus, so each level
    ''' must be created before the one below it can be written.
    ''' </summary>
    Private typPoistPrerusField As RegListZecTypeTypRegListuFOPrerusenieTypPoistPrerus

    Public Property typPoistPrerus() As RegListZecTypeTypRegListuFOPrerusenieTypPoistPrerus
        Get
            Return Me.typPoistPrerusField
        End Get
        Set
            ' Assigning Nothing here drops the whole Prerusenie branch from the output.
            Me.typPoistPrerusField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class RegListZecTypeTypRegListuFOPrerusenieTypPoistPrerus

    ''' <summary>
    ''' While the wrapper itself is set, a Nothing here makes the serializer write typPoistPrerus as
    ''' an empty element rather than leave it out.
    ''' </summary>
    Private zecPrerusField As RegListZecTypeTypRegListuFOPrerusenieTypPoistPrerusZecPrerus

    Public Property zecPrerus() As RegListZecTypeTypRegListuFOPrerusenieTypPoistPrerusZecPrerus
        Get
            ' Returns the stored reference, so a caller reading it before the export set it gets
            ' Nothing and must create the object first.
            Return Me.zecPrerusField
        End Get
        Set
            Me.zecPrerusField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class RegListZecTypeTypRegListuFOZruseniePrihlasky

    ''' <summary>
    ''' Same three-level nesting as Prerusenie: ZruseniePrihlasky, then typPoistZrus, then zecZrus.
    ''' </summary>
    Private typPoistZrusField As RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrus

    ''' <summary>
    ''' Serialized as the element typPoistZrus; a Nothing value leaves ZruseniePrihlasky without
    ''' content.
    ''' </summary>
    Public Property typPoistZrus() As RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrus
        Get
            Return Me.typPoistZrusField
        End Get
        Set
            Me.typPoistZrusField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrus

    ''' <summary>
    ''' As with the other wrappers, a Nothing here writes nothing under typPoistZrus.
    ''' </summary>
    Private zecZrusField As RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrusZecZrus

    Public Property zecZrus() As RegListZecTypeTypRegListuFOZruseniePrihlaskyTypPoistZrusZecZrus
        Get
            Return Me.zecZrusField
        End Get
        Set
            Me.zecZrusField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class RegListZecTypeTypRegListuFOZmenaTypPoistZmena

    ''' <summary>
    ''' Holds the zecZmena entry; the element takes its name from the property because no attribute
    ''' renames it.
    ''' </summary>
    Private zecZmenaField As RegListZecTypeTypRegListuFOZmenaTypPoistZmenaZecZmena

    Public Property zecZmena() As RegListZecTypeTypRegListuFOZmenaTypPoistZmenaZecZmena
        Get
            Return Me.zecZmenaField
        End Get
        Set
            ' Stores the reference unchanged, so one object set into two wrappers appears in both
            ' outputs.
            Me.zecZmenaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class RegListZecTypeTypRegListuFOPrihlaskaTypPoistPrihl

    ''' <summary>
    ''' The zecPrihl entry under the typPoistPrihl wrapper; it must be set for the wrapper to carry
    ''' any data.
    ''' </summary>
    Private zecPrihlField As RegListZecTypeTypRegListuFOPrihlaskaTypPoistPrihlZecPrihl

    Public Property zecPrihl() As RegListZecTypeTypRegListuFOPrihlaskaTypPoistPrihlZecPrihl
        Get
            Return Me.zecPrihlField
        End Get
        Set
            Me.zecPrihlField = value
        End Set
    End Property
End Class

' the registration's address: the same choice of street, numbers, town, postcode and state as AdresaType
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class RegListZecTypeTypRegListuFOPrihlaskaAdresa
    Inherits AdresaType
End Class

End Namespace
