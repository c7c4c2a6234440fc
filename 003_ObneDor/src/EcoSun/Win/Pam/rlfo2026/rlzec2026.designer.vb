Namespace EcoSun.Win.Pam.rlfo2026

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026"),  _
 System.Xml.Serialization.XmlRootAttribute("spRegListZec", [Namespace]:="http://socpoist.sk/xsd/rlzec2026", IsNullable:=false)>  _
Partial Public Class spRegListZecType
    
    Inherits Object
    
    <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _SchemaLocation As String
    
    Private typDocField As spRegListZecTypeTypDoc
    
    Private zamestnavatelField As ZamestnavatelType
    
    Private zoznamRLZecField As ZoznamRLZecType
    
    Private vystavenieField As VystavenieType
    
    Public Sub New()
        MyBase.New
        Me.SchemaLocation = "http://socpoist.sk/xsd/rlzec2026 RLZEC-v2026.xsd"
    End Sub
    
    <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="schemaLocation", [Namespace]:="http://www.w3.org/2001/XMLSchema-instance")> _
    Public Property SchemaLocation() As String
        Get
            Return Me._SchemaLocation
        End Get
        Set
            Me._SchemaLocation = value
        End Set
    End Property
    
    Public Property typDoc() As spRegListZecTypeTypDoc
        Get
            Return Me.typDocField
        End Get
        Set
            Me.typDocField = value
        End Set
    End Property
    
    Public Property zamestnavatel() As ZamestnavatelType
        Get
            Return Me.zamestnavatelField
        End Get
        Set
            Me.zamestnavatelField = value
        End Set
    End Property
    
    Public Property zoznamRLZec() As ZoznamRLZecType
        Get
            Return Me.zoznamRLZecField
        End Get
        Set
            Me.zoznamRLZecField = value
        End Set
    End Property
    
    Public Property vystavenie() As VystavenieType
        Get
            Return Me.vystavenieField
        End Get
        Set
            Me.vystavenieField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class ZamestnavatelType
    
    Private identifikaciaField As IdentifikaciaType
    
    Private fOsobaField As FOsobaBaseType
    
    Public Property identifikacia() As IdentifikaciaType
        Get
            Return Me.identifikaciaField
        End Get
        Set
            Me.identifikaciaField = value
        End Set
    End Property
    
    Public Property fOsoba() As FOsobaBaseType
        Get
            Return Me.fOsobaField
        End Get
        Set
            Me.fOsobaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class IdentifikaciaType
    
    Private variabilnySymbolField As String
    
    Private identifikatorField As IdentifikatorType
    
    Private nazovField As String
    
    Public Property variabilnySymbol() As String
        Get
            Return Me.variabilnySymbolField
        End Get
        Set
            Me.variabilnySymbolField = value
        End Set
    End Property
    
    Public Property identifikator() As IdentifikatorType
        Get
            Return Me.identifikatorField
        End Get
        Set
            Me.identifikatorField = value
        End Set
    End Property
    
    Public Property nazov() As String
        Get
            Return Me.nazovField
        End Get
        Set
            Me.nazovField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class IdentifikatorType
    
    Private itemField As String
    
    Private itemElementNameField As ItemChoiceType
    
    <System.Xml.Serialization.XmlElementAttribute("dic", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("ico", GetType(String)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Property Item() As String
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ItemElementName() As ItemChoiceType
        Get
            Return Me.itemElementNameField
        End Get
        Set
            Me.itemElementNameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class VystavenieType
    
    Private zostavilField As String
    
    Private telField As String
    
    Private mailField As String
    
    Private datumVystField As String
    
    Public Property zostavil() As String
        Get
            Return Me.zostavilField
        End Get
        Set
            Me.zostavilField = value
        End Set
    End Property
    
    Public Property tel() As String
        Get
            Return Me.telField
        End Get
        Set
            Me.telField = value
        End Set
    End Property
    
    Public Property mail() As String
        Get
            Return Me.mailField
        End Get
        Set
            Me.mailField = value
        End Set
    End Property
    
    Public Property datumVyst() As String
        Get
            Return Me.datumVystField
        End Get
        Set
            Me.datumVystField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class PoistenieZanikDType
    
    Private datVznikuField As String
    
    Private datZanikuField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property datVzniku() As String
        Get
            Return Me.datVznikuField
        End Get
        Set
            Me.datVznikuField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property datZaniku() As String
        Get
            Return Me.datZanikuField
        End Get
        Set
            Me.datZanikuField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class PoistenieZanikType
    
    Private datVznikuField As String
    
    Private datZanikuField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property datVzniku() As String
        Get
            Return Me.datVznikuField
        End Get
        Set
            Me.datVznikuField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property datZaniku() As String
        Get
            Return Me.datZanikuField
        End Get
        Set
            Me.datZanikuField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class PrerusenieZanikType
    
    Private datZanikuField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property datZaniku() As String
        Get
            Return Me.datZanikuField
        End Get
        Set
            Me.datZanikuField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class PrerusenieVznikType
    
    Private datVznikuField As String
    
    Private dovodField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property datVzniku() As String
        Get
            Return Me.datVznikuField
        End Get
        Set
            Me.datVznikuField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property dovod() As String
        Get
            Return Me.dovodField
        End Get
        Set
            Me.dovodField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class PrerusenieType
    
    Private itemField As Object
    
    <System.Xml.Serialization.XmlElementAttribute("vznikPrerus", GetType(PrerusenieVznikType)),  _
     System.Xml.Serialization.XmlElementAttribute("vznik_zanikPrerus", GetType(PrerusenieTypeVznik_zanikPrerus)),  _
     System.Xml.Serialization.XmlElementAttribute("zanikPrerus", GetType(PrerusenieZanikType))>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class PrerusenieTypeVznik_zanikPrerus
    
    Private vznikPrerusField As PrerusenieVznikType
    
    Private zanikPrerusField As PrerusenieZanikType
    
    Public Property vznikPrerus() As PrerusenieVznikType
        Get
            Return Me.vznikPrerusField
        End Get
        Set
            Me.vznikPrerusField = value
        End Set
    End Property
    
    Public Property zanikPrerus() As PrerusenieZanikType
        Get
            Return Me.zanikPrerusField
        End Get
        Set
            Me.zanikPrerusField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class RDType
    
    Private itemField As Object
    
    <System.Xml.Serialization.XmlElementAttribute("konRD", GetType(KonMD_RDType)),  _
     System.Xml.Serialization.XmlElementAttribute("zacRD", GetType(ZacMD_RDType)),  _
     System.Xml.Serialization.XmlElementAttribute("zac_konRD", GetType(RDTypeZac_konRD))>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class KonMD_RDType
    
    Private datKonField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property datKon() As String
        Get
            Return Me.datKonField
        End Get
        Set
            Me.datKonField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class ZacMD_RDType
    
    Private datZacField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property datZac() As String
        Get
            Return Me.datZacField
        End Get
        Set
            Me.datZacField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class RDTypeZac_konRD
    
    Private zacRDField As ZacMD_RDType
    
    Private konRDField As KonMD_RDType
    
    Public Property zacRD() As ZacMD_RDType
        Get
            Return Me.zacRDField
        End Get
        Set
            Me.zacRDField = value
        End Set
    End Property
    
    Public Property konRD() As KonMD_RDType
        Get
            Return Me.konRDField
        End Get
        Set
            Me.konRDField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class MDType
    
    Private itemField As Object
    
    <System.Xml.Serialization.XmlElementAttribute("konMD", GetType(KonMD_RDType)),  _
     System.Xml.Serialization.XmlElementAttribute("zacMD", GetType(ZacMD_RDType)),  _
     System.Xml.Serialization.XmlElementAttribute("zac_konMD", GetType(MDTypeZac_konMD))>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class MDTypeZac_konMD
    
    Private zacMDField As ZacMD_RDType
    
    Private konMDField As KonMD_RDType
    
    Public Property zacMD() As ZacMD_RDType
        Get
            Return Me.zacMDField
        End Get
        Set
            Me.zacMDField = value
        End Set
    End Property
    
    Public Property konMD() As KonMD_RDType
        Get
            Return Me.konMDField
        End Get
        Set
            Me.konMDField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class IdentifikaciaFODoplnokZmena
    
    Private rodPriezviskoField As String
    
    Private miestoNarodeniaField As String
    
    Private statPField As String
    
    Private pohlavieField As PohlavieType
    
    Private pohlavieFieldSpecified As Boolean
    
    Private zamSUcastouField As Integer
    
    Private zamSUcastouFieldSpecified As Boolean
    
    Private par7ods2Field As Integer
    
    Private par7ods2FieldSpecified As Boolean
    
    Private obecPolicajtField As Integer
    
    Private obecPolicajtFieldSpecified As Boolean
    
    Private statNarodeniaField As String
    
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
    
    Public Property pohlavie() As PohlavieType
        Get
            Return Me.pohlavieField
        End Get
        Set
            Me.pohlavieField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property pohlavieSpecified() As Boolean
        Get
            Return Me.pohlavieFieldSpecified
        End Get
        Set
            Me.pohlavieFieldSpecified = value
        End Set
    End Property
    
    Public Property zamSUcastou() As Integer
        Get
            Return Me.zamSUcastouField
        End Get
        Set
            Me.zamSUcastouField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zamSUcastouSpecified() As Boolean
        Get
            Return Me.zamSUcastouFieldSpecified
        End Get
        Set
            Me.zamSUcastouFieldSpecified = value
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property par7ods2Specified() As Boolean
        Get
            Return Me.par7ods2FieldSpecified
        End Get
        Set
            Me.par7ods2FieldSpecified = value
        End Set
    End Property
    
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
    
    Public Property statNarodenia() As String
        Get
            Return Me.statNarodeniaField
        End Get
        Set
            Me.statNarodeniaField = value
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
    
    Public Property trener() As Integer
        Get
            Return Me.trenerField
        End Get
        Set
            Me.trenerField = value
        End Set
    End Property
    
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class PoistenieZanikZecPaType
    
    Private datZanikuField As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property datZaniku() As String
        Get
            Return Me.datZanikuField
        End Get
        Set
            Me.datZanikuField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class UcetType
    
    Private ibanField As String
    
    Private bicField As String
    
    Private sposobVyplatyField As SposobVyplatyType
    
    Private nazovPrijemcuField As String
    
    Public Property iban() As String
        Get
            Return Me.ibanField
        End Get
        Set
            Me.ibanField = value
        End Set
    End Property
    
    Public Property bic() As String
        Get
            Return Me.bicField
        End Get
        Set
            Me.bicField = value
        End Set
    End Property
    
    Public Property sposobVyplaty() As SposobVyplatyType
        Get
            Return Me.sposobVyplatyField
        End Get
        Set
            Me.sposobVyplatyField = value
        End Set
    End Property
    
    Public Property nazovPrijemcu() As String
        Get
            Return Me.nazovPrijemcuField
        End Get
        Set
            Me.nazovPrijemcuField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class AdresaSKontaktomType
    
    Private adresaField As AdresaType
    
    Public Property adresa() As AdresaType
        Get
            Return Me.adresaField
        End Get
        Set
            Me.adresaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Partial Public Class AdresaType
    
    Private itemsField() As String
    
    Private itemsElementNameField() As ItemsChoiceType
    
    <System.Xml.Serialization.XmlElementAttribute("oCislo", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("obec", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("psc", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("stat", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("supCislo", GetType(String), DataType:="positiveInteger"),  _
     System.Xml.Serialization.XmlElementAttribute("ulica", GetType(String)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName")>  _
    Public Property Items() As String()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ItemsElementName"),  _
     System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ItemsElementName() As ItemsChoiceType()
        Get
            Return Me.itemsElementNameField
        End Get
        Set
            Me.itemsElementNameField = value
        End Set
    End Property
End Class

End Namespace
