Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace mvpp2026

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2026"),  _
 System.Xml.Serialization.XmlRootAttribute("mvpp", [Namespace]:="http://socpoist.sk/xsd/mvpp2026", IsNullable:=false)>  _
Partial Public Class MVPPType
    
    Private _SchemaLocation As String
    
    Private typDocField As MVPPTypeTypDoc
    
    Private obdobieField As String
    
    Private denVyplatyField As String
    
    Private typVykazuField As MVPPTypeTypVykazu
    
    Private zamestnavatelField As ZamestnavatelType
    
    Private poistneField As PoistneUhrnType
    
    Private fOsobaField As FOsobaType
    
    Private vystavenieField As VystavenieType
    
    Private prilohaField As PrilohaType
    
    Public Sub New()
        MyBase.New
        Me.SchemaLocation = "http://socpoist.sk/xsd/mvpp2026 MVPP-v2026.xsd"
    End Sub
    
    <System.Xml.Serialization.XmlAttributeAttribute("schemaLocation", [Namespace]:="http://www.w3.org/2001/XMLSchema-instance")>  _
    Public Property SchemaLocation() As String
        Get
            Return Me._SchemaLocation
        End Get
        Set
            Me._SchemaLocation = value
        End Set
    End Property
    
    Public Property typDoc() As MVPPTypeTypDoc
        Get
            Return Me.typDocField
        End Get
        Set
            Me.typDocField = value
        End Set
    End Property
    
    Public Property obdobie() As String
        Get
            Return Me.obdobieField
        End Get
        Set
            Me.obdobieField = value
        End Set
    End Property
    
    Public Property denVyplaty() As String
        Get
            Return Me.denVyplatyField
        End Get
        Set
            Me.denVyplatyField = value
        End Set
    End Property
    
    Public Property typVykazu() As MVPPTypeTypVykazu
        Get
            Return Me.typVykazuField
        End Get
        Set
            Me.typVykazuField = value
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
    
    Public Property poistne() As PoistneUhrnType
        Get
            Return Me.poistneField
        End Get
        Set
            Me.poistneField = value
        End Set
    End Property
    
    Public Property fOsoba() As FOsobaType
        Get
            Return Me.fOsobaField
        End Get
        Set
            Me.fOsobaField = value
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
    
    Public Property priloha() As PrilohaType
        Get
            Return Me.prilohaField
        End Get
        Set
            Me.prilohaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class ZamestnavatelType
    
    Private identifikaciaField As IdentifikaciaType
    
    Private ucetField As UcetType
    
    Public Property identifikacia() As IdentifikaciaType
        Get
            Return Me.identifikaciaField
        End Get
        Set
            Me.identifikaciaField = value
        End Set
    End Property
    
    Public Property ucet() As UcetType
        Get
            Return Me.ucetField
        End Get
        Set
            Me.ucetField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class IdentifikaciaType
    
    Private variabilnySymbolField As String
    
    Private identifikatorField As identifikatorType
    
    Private nazovField As String
    
    Private telField As String
    
    Private mailField As String
    
    Public Property variabilnySymbol() As String
        Get
            Return Me.variabilnySymbolField
        End Get
        Set
            Me.variabilnySymbolField = value
        End Set
    End Property
    
    Public Property identifikator() As identifikatorType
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class identifikatorType
    
    Private itemField As String
    
    Private itemElementNameField As ItemChoiceType
    
    <System.Xml.Serialization.XmlElementAttribute("dic", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("ico", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("rc", GetType(String)),  _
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class PoistneZamestnancaType
    
    Private pcField As String
    
    Private rcField As String
    
    Private icpvField As String
    
    Private pocDniField As String
    
    Private typZecField As ZamestnanecType
    
    Private vynimkaVZField As PoistneZamestnancaTypeVynimkaVZ
    
    Private rozsahSPField As String
    
    Private vzNpField As Decimal
    
    Private vzSpField As Decimal
    
    Private vzIpField As Decimal
    
    Private vzPvnField As Decimal
    
    Private vzUpField As Decimal
    
    Private vzGpField As Decimal
    
    Private vzRfsField As Decimal
    
    Private vzZecNpField As Decimal
    
    Private vzZecSpField As Decimal
    
    Private vzZecIpField As Decimal
    
    Private vzZecPvnField As Decimal
    
    Private vzZecUpField As Decimal
    
    Private vzZecUpFieldSpecified As Boolean
    
    Private vzZecGpField As Decimal
    
    Private vzZecGpFieldSpecified As Boolean
    
    Private vzZecRfsField As Decimal
    
    Private vzZecRfsFieldSpecified As Boolean
    
    Private vzZecOspField As Decimal
    
    Private vzZecOspFieldSpecified As Boolean
    
    Private npZamtelField As Decimal
    
    Private npZamnecField As Decimal
    
    Private spZamtelField As Decimal
    
    Private spZamnecField As Decimal
    
    Private ipZamtelField As Decimal
    
    Private ipZamnecField As Decimal
    
    Private pvnZamtelField As Decimal
    
    Private pvnZamnecField As Decimal
    
    Private upZamtelField As Decimal
    
    Private upZamnecField As Decimal
    
    Private upZamnecFieldSpecified As Boolean
    
    Private gpZamtelField As Decimal
    
    Private gpZamnecField As Decimal
    
    Private gpZamnecFieldSpecified As Boolean
    
    Private rfsZamtelField As Decimal
    
    Private rfsZamnecField As Decimal
    
    Private rfsZamnecFieldSpecified As Boolean
    
    Private ospZamnecField As Decimal
    
    Private ospZamnecFieldSpecified As Boolean
    
    Private vzPfpField As Decimal
    
    Private vzPfpFieldSpecified As Boolean
    
    Private pfpZamtelField As Decimal
    
    Private pfpZamtelFieldSpecified As Boolean
    
    Private pocDniStrajkuField As String
    
    Private pocDniObdobiaField As String
    
    Private vylucDobyObdobieOdField As String
    
    Private vylucDobyObdobieDoField As String
    
    Private vylucDobyTrvaField As Integer
    
    Private vylucDobyTrvaFieldSpecified As Boolean
    
    Private pocetHodinField As Decimal
    
    Private sumaVyplNahradyMzdyField As Decimal
    
    Private sumaVyplNahradyMzdyFieldSpecified As Boolean
    
    Private obdobieVyplNahradyMzdyOdField As String
    
    Private obdobieVyplNahradyMzdyDoField As String
    
    Private trenerField As Integer
    
    Private trenerFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger")>  _
    Public Property pc() As String
        Get
            Return Me.pcField
        End Get
        Set
            Me.pcField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property rc() As String
        Get
            Return Me.rcField
        End Get
        Set
            Me.rcField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property icpv() As String
        Get
            Return Me.icpvField
        End Get
        Set
            Me.icpvField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property pocDni() As String
        Get
            Return Me.pocDniField
        End Get
        Set
            Me.pocDniField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property typZec() As ZamestnanecType
        Get
            Return Me.typZecField
        End Get
        Set
            Me.typZecField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vynimkaVZ() As PoistneZamestnancaTypeVynimkaVZ
        Get
            Return Me.vynimkaVZField
        End Get
        Set
            Me.vynimkaVZField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property rozsahSP() As String
        Get
            Return Me.rozsahSPField
        End Get
        Set
            Me.rozsahSPField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzNp() As Decimal
        Get
            Return Me.vzNpField
        End Get
        Set
            Me.vzNpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzSp() As Decimal
        Get
            Return Me.vzSpField
        End Get
        Set
            Me.vzSpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzIp() As Decimal
        Get
            Return Me.vzIpField
        End Get
        Set
            Me.vzIpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzPvn() As Decimal
        Get
            Return Me.vzPvnField
        End Get
        Set
            Me.vzPvnField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzUp() As Decimal
        Get
            Return Me.vzUpField
        End Get
        Set
            Me.vzUpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzGp() As Decimal
        Get
            Return Me.vzGpField
        End Get
        Set
            Me.vzGpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzRfs() As Decimal
        Get
            Return Me.vzRfsField
        End Get
        Set
            Me.vzRfsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzZecNp() As Decimal
        Get
            Return Me.vzZecNpField
        End Get
        Set
            Me.vzZecNpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzZecSp() As Decimal
        Get
            Return Me.vzZecSpField
        End Get
        Set
            Me.vzZecSpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzZecIp() As Decimal
        Get
            Return Me.vzZecIpField
        End Get
        Set
            Me.vzZecIpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzZecPvn() As Decimal
        Get
            Return Me.vzZecPvnField
        End Get
        Set
            Me.vzZecPvnField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzZecUp() As Decimal
        Get
            Return Me.vzZecUpField
        End Get
        Set
            Me.vzZecUpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property vzZecUpSpecified() As Boolean
        Get
            Return Me.vzZecUpFieldSpecified
        End Get
        Set
            Me.vzZecUpFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzZecGp() As Decimal
        Get
            Return Me.vzZecGpField
        End Get
        Set
            Me.vzZecGpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property vzZecGpSpecified() As Boolean
        Get
            Return Me.vzZecGpFieldSpecified
        End Get
        Set
            Me.vzZecGpFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzZecRfs() As Decimal
        Get
            Return Me.vzZecRfsField
        End Get
        Set
            Me.vzZecRfsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property vzZecRfsSpecified() As Boolean
        Get
            Return Me.vzZecRfsFieldSpecified
        End Get
        Set
            Me.vzZecRfsFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzZecOsp() As Decimal
        Get
            Return Me.vzZecOspField
        End Get
        Set
            Me.vzZecOspField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property vzZecOspSpecified() As Boolean
        Get
            Return Me.vzZecOspFieldSpecified
        End Get
        Set
            Me.vzZecOspFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property npZamtel() As Decimal
        Get
            Return Me.npZamtelField
        End Get
        Set
            Me.npZamtelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property npZamnec() As Decimal
        Get
            Return Me.npZamnecField
        End Get
        Set
            Me.npZamnecField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property spZamtel() As Decimal
        Get
            Return Me.spZamtelField
        End Get
        Set
            Me.spZamtelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property spZamnec() As Decimal
        Get
            Return Me.spZamnecField
        End Get
        Set
            Me.spZamnecField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ipZamtel() As Decimal
        Get
            Return Me.ipZamtelField
        End Get
        Set
            Me.ipZamtelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ipZamnec() As Decimal
        Get
            Return Me.ipZamnecField
        End Get
        Set
            Me.ipZamnecField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property pvnZamtel() As Decimal
        Get
            Return Me.pvnZamtelField
        End Get
        Set
            Me.pvnZamtelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property pvnZamnec() As Decimal
        Get
            Return Me.pvnZamnecField
        End Get
        Set
            Me.pvnZamnecField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property upZamtel() As Decimal
        Get
            Return Me.upZamtelField
        End Get
        Set
            Me.upZamtelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property upZamnec() As Decimal
        Get
            Return Me.upZamnecField
        End Get
        Set
            Me.upZamnecField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property upZamnecSpecified() As Boolean
        Get
            Return Me.upZamnecFieldSpecified
        End Get
        Set
            Me.upZamnecFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property gpZamtel() As Decimal
        Get
            Return Me.gpZamtelField
        End Get
        Set
            Me.gpZamtelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property gpZamnec() As Decimal
        Get
            Return Me.gpZamnecField
        End Get
        Set
            Me.gpZamnecField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property gpZamnecSpecified() As Boolean
        Get
            Return Me.gpZamnecFieldSpecified
        End Get
        Set
            Me.gpZamnecFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property rfsZamtel() As Decimal
        Get
            Return Me.rfsZamtelField
        End Get
        Set
            Me.rfsZamtelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property rfsZamnec() As Decimal
        Get
            Return Me.rfsZamnecField
        End Get
        Set
            Me.rfsZamnecField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property rfsZamnecSpecified() As Boolean
        Get
            Return Me.rfsZamnecFieldSpecified
        End Get
        Set
            Me.rfsZamnecFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ospZamnec() As Decimal
        Get
            Return Me.ospZamnecField
        End Get
        Set
            Me.ospZamnecField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ospZamnecSpecified() As Boolean
        Get
            Return Me.ospZamnecFieldSpecified
        End Get
        Set
            Me.ospZamnecFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vzPfp() As Decimal
        Get
            Return Me.vzPfpField
        End Get
        Set
            Me.vzPfpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property vzPfpSpecified() As Boolean
        Get
            Return Me.vzPfpFieldSpecified
        End Get
        Set
            Me.vzPfpFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property pfpZamtel() As Decimal
        Get
            Return Me.pfpZamtelField
        End Get
        Set
            Me.pfpZamtelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property pfpZamtelSpecified() As Boolean
        Get
            Return Me.pfpZamtelFieldSpecified
        End Get
        Set
            Me.pfpZamtelFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")>  _
    Public Property pocDniStrajku() As String
        Get
            Return Me.pocDniStrajkuField
        End Get
        Set
            Me.pocDniStrajkuField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger")>  _
    Public Property pocDniObdobia() As String
        Get
            Return Me.pocDniObdobiaField
        End Get
        Set
            Me.pocDniObdobiaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vylucDobyObdobieOd() As String
        Get
            Return Me.vylucDobyObdobieOdField
        End Get
        Set
            Me.vylucDobyObdobieOdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vylucDobyObdobieDo() As String
        Get
            Return Me.vylucDobyObdobieDoField
        End Get
        Set
            Me.vylucDobyObdobieDoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property vylucDobyTrva() As Integer
        Get
            Return Me.vylucDobyTrvaField
        End Get
        Set
            Me.vylucDobyTrvaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property vylucDobyTrvaSpecified() As Boolean
        Get
            Return Me.vylucDobyTrvaFieldSpecified
        End Get
        Set
            Me.vylucDobyTrvaFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property pocetHodin() As Decimal
        Get
            Return Me.pocetHodinField
        End Get
        Set
            Me.pocetHodinField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property sumaVyplNahradyMzdy() As Decimal
        Get
            Return Me.sumaVyplNahradyMzdyField
        End Get
        Set
            Me.sumaVyplNahradyMzdyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property sumaVyplNahradyMzdySpecified() As Boolean
        Get
            Return Me.sumaVyplNahradyMzdyFieldSpecified
        End Get
        Set
            Me.sumaVyplNahradyMzdyFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property obdobieVyplNahradyMzdyOd() As String
        Get
            Return Me.obdobieVyplNahradyMzdyOdField
        End Get
        Set
            Me.obdobieVyplNahradyMzdyOdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property obdobieVyplNahradyMzdyDo() As String
        Get
            Return Me.obdobieVyplNahradyMzdyDoField
        End Get
        Set
            Me.obdobieVyplNahradyMzdyDoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class PrilohaType
    
    Private poistneZamestnancovField() As PoistneZamestnancovTypePoistneZamestnanca
    
    <System.Xml.Serialization.XmlArrayItemAttribute("poistneZamestnanca", IsNullable:=false)>  _
    Public Property poistneZamestnancov() As PoistneZamestnancovTypePoistneZamestnanca()
        Get
            Return Me.poistneZamestnancovField
        End Get
        Set
            Me.poistneZamestnancovField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class PoistneZamestnancovTypePoistneZamestnanca
    Inherits PoistneZamestnancaType
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class VystavenieType
    
    Private zostavilField As String
    
    Private datumField As String
    
    Public Property zostavil() As String
        Get
            Return Me.zostavilField
        End Get
        Set
            Me.zostavilField = value
        End Set
    End Property
    
    Public Property datum() As String
        Get
            Return Me.datumField
        End Get
        Set
            Me.datumField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class FOsobaType
    
    Private priezviskoField As String
    
    Private menoField As String
    
    Private telField As String
    
    Private mailField As String
    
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class PoistneUhrnType
    
    Private npField As PoistneUhrnTypeNP
    
    Private spField As PoistneUhrnTypeSP
    
    Private ipField As PoistneUhrnTypeIP
    
    Private pvnField As PoistneUhrnTypePvn
    
    Private upField As PoistneUhrnTypeUP
    
    Private gpField As PoistneUhrnTypeGP
    
    Private rfsField As PoistneUhrnTypeRfs
    
    Private ospField As PoistneUhrnTypeOsp
    
    Private pfpField As PoistneUhrnTypePfp
    
    Private spoluPoistneField As Decimal
    
    Public Property np() As PoistneUhrnTypeNP
        Get
            Return Me.npField
        End Get
        Set
            Me.npField = value
        End Set
    End Property
    
    Public Property sp() As PoistneUhrnTypeSP
        Get
            Return Me.spField
        End Get
        Set
            Me.spField = value
        End Set
    End Property
    
    Public Property ip() As PoistneUhrnTypeIP
        Get
            Return Me.ipField
        End Get
        Set
            Me.ipField = value
        End Set
    End Property
    
    Public Property pvn() As PoistneUhrnTypePvn
        Get
            Return Me.pvnField
        End Get
        Set
            Me.pvnField = value
        End Set
    End Property
    
    Public Property up() As PoistneUhrnTypeUP
        Get
            Return Me.upField
        End Get
        Set
            Me.upField = value
        End Set
    End Property
    
    Public Property gp() As PoistneUhrnTypeGP
        Get
            Return Me.gpField
        End Get
        Set
            Me.gpField = value
        End Set
    End Property
    
    Public Property rfs() As PoistneUhrnTypeRfs
        Get
            Return Me.rfsField
        End Get
        Set
            Me.rfsField = value
        End Set
    End Property
    
    Public Property osp() As PoistneUhrnTypeOsp
        Get
            Return Me.ospField
        End Get
        Set
            Me.ospField = value
        End Set
    End Property
    
    Public Property pfp() As PoistneUhrnTypePfp
        Get
            Return Me.pfpField
        End Get
        Set
            Me.pfpField = value
        End Set
    End Property
    
    Public Property spoluPoistne() As Decimal
        Get
            Return Me.spoluPoistneField
        End Get
        Set
            Me.spoluPoistneField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class PoistneUhrnTypeNP
    
    Private npZamtelField As Decimal
    
    Private npZamnecField As Decimal
    
    Public Property npZamtel() As Decimal
        Get
            Return Me.npZamtelField
        End Get
        Set
            Me.npZamtelField = value
        End Set
    End Property
    
    Public Property npZamnec() As Decimal
        Get
            Return Me.npZamnecField
        End Get
        Set
            Me.npZamnecField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class PoistneUhrnTypeSP
    
    Private spZamtelField As Decimal
    
    Private spZamnecField As Decimal
    
    Public Property spZamtel() As Decimal
        Get
            Return Me.spZamtelField
        End Get
        Set
            Me.spZamtelField = value
        End Set
    End Property
    
    Public Property spZamnec() As Decimal
        Get
            Return Me.spZamnecField
        End Get
        Set
            Me.spZamnecField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class PoistneUhrnTypeIP
    
    Private ipZamtelField As Decimal
    
    Private ipZamnecField As Decimal
    
    Public Property ipZamtel() As Decimal
        Get
            Return Me.ipZamtelField
        End Get
        Set
            Me.ipZamtelField = value
        End Set
    End Property
    
    Public Property ipZamnec() As Decimal
        Get
            Return Me.ipZamnecField
        End Get
        Set
            Me.ipZamnecField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>  _
Partial Public Class PoistneUhrnTypePvn
    
    Private pvnZamtelField As Decimal
    
    Private pvnZamnecField As Decimal
    
    Public Property pvnZamtel() As Decimal
        Get
            Return Me.pvnZamtelField
        End Get
        Set
            Me.pvnZamtelField = value
        End Set
    End Property
    
    Public Property pvnZamnec() As Decimal
        Get
            Return Me.pvnZamnecField
        End Get
        Set
            Me.pvnZamnecField = value
        End Set
    End Property
End Class
End Namespace
