Namespace EcoSun.Data.Pam.spmvpp2023

    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2023"), _
     System.Xml.Serialization.XmlRootAttribute("mvpp", [Namespace]:="http://socpoist.sk/xsd/mvpp2023", IsNullable:=False)> _
    Public Class MVPPType

        Private typDocField As MVPPTypeTypDoc

        Private obdobieField As String

        Private denVyplatyField As String

        Private typVykazuField As MVPPTypeTypVykazu

        Private zamestnavatelField As ZamestnavatelType

        Private poistneField As PoistneUhrnType

        Private fOsobaField As FOsobaType

        Private vystavenieField As VystavenieType

        Private prilohaField As PrilohaType

        '''<remarks/>
        Public Property typDoc() As MVPPTypeTypDoc
            Get
                Return Me.typDocField
            End Get
            Set(value As MVPPTypeTypDoc)
                Me.typDocField = value
            End Set
        End Property

        '''<remarks/>
        Public Property obdobie() As String
            Get
                Return Me.obdobieField
            End Get
            Set(value As String)
                Me.obdobieField = value
            End Set
        End Property

        '''<remarks/>
        Public Property denVyplaty() As String
            Get
                Return Me.denVyplatyField
            End Get
            Set(value As String)
                Me.denVyplatyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property typVykazu() As MVPPTypeTypVykazu
            Get
                Return Me.typVykazuField
            End Get
            Set(value As MVPPTypeTypVykazu)
                Me.typVykazuField = value
            End Set
        End Property

        '''<remarks/>
        Public Property zamestnavatel() As ZamestnavatelType
            Get
                Return Me.zamestnavatelField
            End Get
            Set(value As ZamestnavatelType)
                Me.zamestnavatelField = value
            End Set
        End Property

        '''<remarks/>
        Public Property poistne() As PoistneUhrnType
            Get
                Return Me.poistneField
            End Get
            Set(value As PoistneUhrnType)
                Me.poistneField = value
            End Set
        End Property

        '''<remarks/>
        Public Property fOsoba() As FOsobaType
            Get
                Return Me.fOsobaField
            End Get
            Set(value As FOsobaType)
                Me.fOsobaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property vystavenie() As VystavenieType
            Get
                Return Me.vystavenieField
            End Get
            Set(value As VystavenieType)
                Me.vystavenieField = value
            End Set
        End Property

        '''<remarks/>
        Public Property priloha() As PrilohaType
            Get
                Return Me.prilohaField
            End Get
            Set(value As PrilohaType)
                Me.prilohaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class ZamestnavatelType

        Private identifikaciaField As IdentifikaciaType

        Private ucetField As UcetType

        '''<remarks/>
        Public Property identifikacia() As IdentifikaciaType
            Get
                Return Me.identifikaciaField
            End Get
            Set(value As IdentifikaciaType)
                Me.identifikaciaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ucet() As UcetType
            Get
                Return Me.ucetField
            End Get
            Set(value As UcetType)
                Me.ucetField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class IdentifikaciaType

        Private variabilnySymbolField As String

        Private identifikatorField As identifikatorType

        Private nazovField As String

        Private telField As String

        Private mailField As String

        '''<remarks/>
        Public Property variabilnySymbol() As String
            Get
                Return Me.variabilnySymbolField
            End Get
            Set(value As String)
                Me.variabilnySymbolField = value
            End Set
        End Property

        '''<remarks/>
        Public Property identifikator() As identifikatorType
            Get
                Return Me.identifikatorField
            End Get
            Set(value As identifikatorType)
                Me.identifikatorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property nazov() As String
            Get
                Return Me.nazovField
            End Get
            Set(value As String)
                Me.nazovField = value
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
        Public Property mail() As String
            Get
                Return Me.mailField
            End Get
            Set(value As String)
                Me.mailField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class identifikatorType

        Private itemField As String

        Private itemElementNameField As ItemChoiceType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("dic", GetType(String)), _
         System.Xml.Serialization.XmlElementAttribute("ico", GetType(String)), _
         System.Xml.Serialization.XmlElementAttribute("rc", GetType(String)), _
         System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")> _
        Public Property Item() As String
            Get
                Return Me.itemField
            End Get
            Set(value As String)
                Me.itemField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ItemElementName() As ItemChoiceType
            Get
                Return Me.itemElementNameField
            End Get
            Set(value As ItemChoiceType)
                Me.itemElementNameField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneZamestnancaType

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

        Private vylucDobyTrvaField As Boolean

        Private vylucDobyTrvaFieldSpecified As Boolean

        Private pocetHodinField As Decimal

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger")> _
        Public Property pc() As String
            Get
                Return Me.pcField
            End Get
            Set(value As String)
                Me.pcField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property rc() As String
            Get
                Return Me.rcField
            End Get
            Set(value As String)
                Me.rcField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property icpv() As String
            Get
                Return Me.icpvField
            End Get
            Set(value As String)
                Me.icpvField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property pocDni() As String
            Get
                Return Me.pocDniField
            End Get
            Set(value As String)
                Me.pocDniField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property typZec() As ZamestnanecType
            Get
                Return Me.typZecField
            End Get
            Set(value As ZamestnanecType)
                Me.typZecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vynimkaVZ() As PoistneZamestnancaTypeVynimkaVZ
            Get
                Return Me.vynimkaVZField
            End Get
            Set(value As PoistneZamestnancaTypeVynimkaVZ)
                Me.vynimkaVZField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property rozsahSP() As String
            Get
                Return Me.rozsahSPField
            End Get
            Set(value As String)
                Me.rozsahSPField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzNp() As Decimal
            Get
                Return Me.vzNpField
            End Get
            Set(value As Decimal)
                Me.vzNpField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzSp() As Decimal
            Get
                Return Me.vzSpField
            End Get
            Set(value As Decimal)
                Me.vzSpField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzIp() As Decimal
            Get
                Return Me.vzIpField
            End Get
            Set(value As Decimal)
                Me.vzIpField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzPvn() As Decimal
            Get
                Return Me.vzPvnField
            End Get
            Set(value As Decimal)
                Me.vzPvnField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzUp() As Decimal
            Get
                Return Me.vzUpField
            End Get
            Set(value As Decimal)
                Me.vzUpField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzGp() As Decimal
            Get
                Return Me.vzGpField
            End Get
            Set(value As Decimal)
                Me.vzGpField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzRfs() As Decimal
            Get
                Return Me.vzRfsField
            End Get
            Set(value As Decimal)
                Me.vzRfsField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzZecNp() As Decimal
            Get
                Return Me.vzZecNpField
            End Get
            Set(value As Decimal)
                Me.vzZecNpField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzZecSp() As Decimal
            Get
                Return Me.vzZecSpField
            End Get
            Set(value As Decimal)
                Me.vzZecSpField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzZecIp() As Decimal
            Get
                Return Me.vzZecIpField
            End Get
            Set(value As Decimal)
                Me.vzZecIpField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzZecPvn() As Decimal
            Get
                Return Me.vzZecPvnField
            End Get
            Set(value As Decimal)
                Me.vzZecPvnField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzZecUp() As Decimal
            Get
                Return Me.vzZecUpField
            End Get
            Set(value As Decimal)
                Me.vzZecUpField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property vzZecUpSpecified() As Boolean
            Get
                Return Me.vzZecUpFieldSpecified
            End Get
            Set(value As Boolean)
                Me.vzZecUpFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzZecGp() As Decimal
            Get
                Return Me.vzZecGpField
            End Get
            Set(value As Decimal)
                Me.vzZecGpField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property vzZecGpSpecified() As Boolean
            Get
                Return Me.vzZecGpFieldSpecified
            End Get
            Set(value As Boolean)
                Me.vzZecGpFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzZecRfs() As Decimal
            Get
                Return Me.vzZecRfsField
            End Get
            Set(value As Decimal)
                Me.vzZecRfsField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property vzZecRfsSpecified() As Boolean
            Get
                Return Me.vzZecRfsFieldSpecified
            End Get
            Set(value As Boolean)
                Me.vzZecRfsFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzZecOsp() As Decimal
            Get
                Return Me.vzZecOspField
            End Get
            Set(value As Decimal)
                Me.vzZecOspField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property vzZecOspSpecified() As Boolean
            Get
                Return Me.vzZecOspFieldSpecified
            End Get
            Set(value As Boolean)
                Me.vzZecOspFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property npZamtel() As Decimal
            Get
                Return Me.npZamtelField
            End Get
            Set(value As Decimal)
                Me.npZamtelField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property npZamnec() As Decimal
            Get
                Return Me.npZamnecField
            End Get
            Set(value As Decimal)
                Me.npZamnecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property spZamtel() As Decimal
            Get
                Return Me.spZamtelField
            End Get
            Set(value As Decimal)
                Me.spZamtelField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property spZamnec() As Decimal
            Get
                Return Me.spZamnecField
            End Get
            Set(value As Decimal)
                Me.spZamnecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property ipZamtel() As Decimal
            Get
                Return Me.ipZamtelField
            End Get
            Set(value As Decimal)
                Me.ipZamtelField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property ipZamnec() As Decimal
            Get
                Return Me.ipZamnecField
            End Get
            Set(value As Decimal)
                Me.ipZamnecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property pvnZamtel() As Decimal
            Get
                Return Me.pvnZamtelField
            End Get
            Set(value As Decimal)
                Me.pvnZamtelField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property pvnZamnec() As Decimal
            Get
                Return Me.pvnZamnecField
            End Get
            Set(value As Decimal)
                Me.pvnZamnecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property upZamtel() As Decimal
            Get
                Return Me.upZamtelField
            End Get
            Set(value As Decimal)
                Me.upZamtelField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property upZamnec() As Decimal
            Get
                Return Me.upZamnecField
            End Get
            Set(value As Decimal)
                Me.upZamnecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property upZamnecSpecified() As Boolean
            Get
                Return Me.upZamnecFieldSpecified
            End Get
            Set(value As Boolean)
                Me.upZamnecFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property gpZamtel() As Decimal
            Get
                Return Me.gpZamtelField
            End Get
            Set(value As Decimal)
                Me.gpZamtelField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property gpZamnec() As Decimal
            Get
                Return Me.gpZamnecField
            End Get
            Set(value As Decimal)
                Me.gpZamnecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property gpZamnecSpecified() As Boolean
            Get
                Return Me.gpZamnecFieldSpecified
            End Get
            Set(value As Boolean)
                Me.gpZamnecFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property rfsZamtel() As Decimal
            Get
                Return Me.rfsZamtelField
            End Get
            Set(value As Decimal)
                Me.rfsZamtelField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property rfsZamnec() As Decimal
            Get
                Return Me.rfsZamnecField
            End Get
            Set(value As Decimal)
                Me.rfsZamnecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property rfsZamnecSpecified() As Boolean
            Get
                Return Me.rfsZamnecFieldSpecified
            End Get
            Set(value As Boolean)
                Me.rfsZamnecFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property ospZamnec() As Decimal
            Get
                Return Me.ospZamnecField
            End Get
            Set(value As Decimal)
                Me.ospZamnecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ospZamnecSpecified() As Boolean
            Get
                Return Me.ospZamnecFieldSpecified
            End Get
            Set(value As Boolean)
                Me.ospZamnecFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vzPfp() As Decimal
            Get
                Return Me.vzPfpField
            End Get
            Set(value As Decimal)
                Me.vzPfpField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property vzPfpSpecified() As Boolean
            Get
                Return Me.vzPfpFieldSpecified
            End Get
            Set(value As Boolean)
                Me.vzPfpFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property pfpZamtel() As Decimal
            Get
                Return Me.pfpZamtelField
            End Get
            Set(value As Decimal)
                Me.pfpZamtelField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property pfpZamtelSpecified() As Boolean
            Get
                Return Me.pfpZamtelFieldSpecified
            End Get
            Set(value As Boolean)
                Me.pfpZamtelFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="integer")> _
        Public Property pocDniStrajku() As String
            Get
                Return Me.pocDniStrajkuField
            End Get
            Set(value As String)
                Me.pocDniStrajkuField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="positiveInteger")> _
        Public Property pocDniObdobia() As String
            Get
                Return Me.pocDniObdobiaField
            End Get
            Set(value As String)
                Me.pocDniObdobiaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vylucDobyObdobieOd() As String
            Get
                Return Me.vylucDobyObdobieOdField
            End Get
            Set(value As String)
                Me.vylucDobyObdobieOdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vylucDobyObdobieDo() As String
            Get
                Return Me.vylucDobyObdobieDoField
            End Get
            Set(value As String)
                Me.vylucDobyObdobieDoField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property vylucDobyTrva() As Boolean
            Get
                Return Me.vylucDobyTrvaField
            End Get
            Set(value As Boolean)
                Me.vylucDobyTrvaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property vylucDobyTrvaSpecified() As Boolean
            Get
                Return Me.vylucDobyTrvaFieldSpecified
            End Get
            Set(value As Boolean)
                Me.vylucDobyTrvaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property pocetHodin() As Decimal
            Get
                Return Me.pocetHodinField
            End Get
            Set(value As Decimal)
                Me.pocetHodinField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PrilohaType

        Private poistneZamestnancovField() As PoistneZamestnancovTypePoistneZamestnanca

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("poistneZamestnanca", IsNullable:=False)> _
        Public Property poistneZamestnancov() As PoistneZamestnancovTypePoistneZamestnanca()
            Get
                Return Me.poistneZamestnancovField
            End Get
            Set(value As PoistneZamestnancovTypePoistneZamestnanca())
                Me.poistneZamestnancovField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneZamestnancovTypePoistneZamestnanca
        Inherits PoistneZamestnancaType

    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class VystavenieType

        Private zostavilField As String

        Private datumField As String

        '''<remarks/>
        Public Property zostavil() As String
            Get
                Return Me.zostavilField
            End Get
            Set(value As String)
                Me.zostavilField = value
            End Set
        End Property

        '''<remarks/>
        Public Property datum() As String
            Get
                Return Me.datumField
            End Get
            Set(value As String)
                Me.datumField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class FOsobaType

        Private priezviskoField As String

        Private menoField As String

        Private telField As String

        Private mailField As String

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
        Public Property tel() As String
            Get
                Return Me.telField
            End Get
            Set(value As String)
                Me.telField = value
            End Set
        End Property

        '''<remarks/>
        Public Property mail() As String
            Get
                Return Me.mailField
            End Get
            Set(value As String)
                Me.mailField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneUhrnType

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

        '''<remarks/>
        Public Property np() As PoistneUhrnTypeNP
            Get
                Return Me.npField
            End Get
            Set(value As PoistneUhrnTypeNP)
                Me.npField = value
            End Set
        End Property

        '''<remarks/>
        Public Property sp() As PoistneUhrnTypeSP
            Get
                Return Me.spField
            End Get
            Set(value As PoistneUhrnTypeSP)
                Me.spField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ip() As PoistneUhrnTypeIP
            Get
                Return Me.ipField
            End Get
            Set(value As PoistneUhrnTypeIP)
                Me.ipField = value
            End Set
        End Property

        '''<remarks/>
        Public Property pvn() As PoistneUhrnTypePvn
            Get
                Return Me.pvnField
            End Get
            Set(value As PoistneUhrnTypePvn)
                Me.pvnField = value
            End Set
        End Property

        '''<remarks/>
        Public Property up() As PoistneUhrnTypeUP
            Get
                Return Me.upField
            End Get
            Set(value As PoistneUhrnTypeUP)
                Me.upField = value
            End Set
        End Property

        '''<remarks/>
        Public Property gp() As PoistneUhrnTypeGP
            Get
                Return Me.gpField
            End Get
            Set(value As PoistneUhrnTypeGP)
                Me.gpField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rfs() As PoistneUhrnTypeRfs
            Get
                Return Me.rfsField
            End Get
            Set(value As PoistneUhrnTypeRfs)
                Me.rfsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property osp() As PoistneUhrnTypeOsp
            Get
                Return Me.ospField
            End Get
            Set(value As PoistneUhrnTypeOsp)
                Me.ospField = value
            End Set
        End Property

        '''<remarks/>
        Public Property pfp() As PoistneUhrnTypePfp
            Get
                Return Me.pfpField
            End Get
            Set(value As PoistneUhrnTypePfp)
                Me.pfpField = value
            End Set
        End Property

        '''<remarks/>
        Public Property spoluPoistne() As Decimal
            Get
                Return Me.spoluPoistneField
            End Get
            Set(value As Decimal)
                Me.spoluPoistneField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneUhrnTypeNP

        Private npZamtelField As Decimal

        Private npZamnecField As Decimal

        '''<remarks/>
        Public Property npZamtel() As Decimal
            Get
                Return Me.npZamtelField
            End Get
            Set(value As Decimal)
                Me.npZamtelField = value
            End Set
        End Property

        '''<remarks/>
        Public Property npZamnec() As Decimal
            Get
                Return Me.npZamnecField
            End Get
            Set(value As Decimal)
                Me.npZamnecField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneUhrnTypeSP

        Private spZamtelField As Decimal

        Private spZamnecField As Decimal

        '''<remarks/>
        Public Property spZamtel() As Decimal
            Get
                Return Me.spZamtelField
            End Get
            Set(value As Decimal)
                Me.spZamtelField = value
            End Set
        End Property

        '''<remarks/>
        Public Property spZamnec() As Decimal
            Get
                Return Me.spZamnecField
            End Get
            Set(value As Decimal)
                Me.spZamnecField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneUhrnTypeIP

        Private ipZamtelField As Decimal

        Private ipZamnecField As Decimal

        '''<remarks/>
        Public Property ipZamtel() As Decimal
            Get
                Return Me.ipZamtelField
            End Get
            Set(value As Decimal)
                Me.ipZamtelField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ipZamnec() As Decimal
            Get
                Return Me.ipZamnecField
            End Get
            Set(value As Decimal)
                Me.ipZamnecField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneUhrnTypePvn

        Private pvnZamtelField As Decimal

        Private pvnZamnecField As Decimal

        '''<remarks/>
        Public Property pvnZamtel() As Decimal
            Get
                Return Me.pvnZamtelField
            End Get
            Set(value As Decimal)
                Me.pvnZamtelField = value
            End Set
        End Property

        '''<remarks/>
        Public Property pvnZamnec() As Decimal
            Get
                Return Me.pvnZamnecField
            End Get
            Set(value As Decimal)
                Me.pvnZamnecField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneUhrnTypeUP

        Private upZamtelField As Decimal

        Private upZamnecField As Decimal

        Private upZamnecFieldSpecified As Boolean

        '''<remarks/>
        Public Property upZamtel() As Decimal
            Get
                Return Me.upZamtelField
            End Get
            Set(value As Decimal)
                Me.upZamtelField = value
            End Set
        End Property

        '''<remarks/>
        Public Property upZamnec() As Decimal
            Get
                Return Me.upZamnecField
            End Get
            Set(value As Decimal)
                Me.upZamnecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property upZamnecSpecified() As Boolean
            Get
                Return Me.upZamnecFieldSpecified
            End Get
            Set(value As Boolean)
                Me.upZamnecFieldSpecified = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneUhrnTypeGP

        Private gpZamtelField As Decimal

        Private gpZamnecField As Decimal

        Private gpZamnecFieldSpecified As Boolean

        '''<remarks/>
        Public Property gpZamtel() As Decimal
            Get
                Return Me.gpZamtelField
            End Get
            Set(value As Decimal)
                Me.gpZamtelField = value
            End Set
        End Property

        '''<remarks/>
        Public Property gpZamnec() As Decimal
            Get
                Return Me.gpZamnecField
            End Get
            Set(value As Decimal)
                Me.gpZamnecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property gpZamnecSpecified() As Boolean
            Get
                Return Me.gpZamnecFieldSpecified
            End Get
            Set(value As Boolean)
                Me.gpZamnecFieldSpecified = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneUhrnTypeRfs

        Private rfsZamtelField As Decimal

        Private rfsZamnecField As Decimal

        Private rfsZamnecFieldSpecified As Boolean

        '''<remarks/>
        Public Property rfsZamtel() As Decimal
            Get
                Return Me.rfsZamtelField
            End Get
            Set(value As Decimal)
                Me.rfsZamtelField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rfsZamnec() As Decimal
            Get
                Return Me.rfsZamnecField
            End Get
            Set(value As Decimal)
                Me.rfsZamnecField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property rfsZamnecSpecified() As Boolean
            Get
                Return Me.rfsZamnecFieldSpecified
            End Get
            Set(value As Boolean)
                Me.rfsZamnecFieldSpecified = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneUhrnTypeOsp

        Private ospZamnecField As Decimal

        '''<remarks/>
        Public Property ospZamnec() As Decimal
            Get
                Return Me.ospZamnecField
            End Get
            Set(value As Decimal)
                Me.ospZamnecField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class PoistneUhrnTypePfp

        Private pfpZamtelField As Decimal

        '''<remarks/>
        Public Property pfpZamtel() As Decimal
            Get
                Return Me.pfpZamtelField
            End Get
            Set(value As Decimal)
                Me.pfpZamtelField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Class UcetType

        Private ibanField As String

        '''<remarks/>
        Public Property iban() As String
            Get
                Return Me.ibanField
            End Get
            Set(value As String)
                Me.ibanField = value
            End Set
        End Property
    End Class

End Namespace
