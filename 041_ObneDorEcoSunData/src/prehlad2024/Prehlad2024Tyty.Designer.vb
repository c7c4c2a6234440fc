Namespace prehlad2024
#Region "Class TACast1"

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class cast1
    
    Private r00Field As String
    
    Private r01Field As r01
    
    Private r01aField As r01a
    
    Private r02Field As String
    
    Private r03Field As String
    
    Private r04Field As String
    
    Private r05Field As String
    
    Private r06Field As String
    
    Private r07Field As String
    
    Private r08Field As String
    
    Private r08bField As Decimal
    
    Public Property r00() As String
        Get
            Return Me.r00Field
        End Get
        Set
            Me.r00Field = value
        End Set
    End Property
    
    Public Property r01() As r01
        Get
            Return Me.r01Field
        End Get
        Set
            Me.r01Field = value
        End Set
    End Property
    
    Public Property r01a() As r01a
        Get
            Return Me.r01aField
        End Get
        Set
            Me.r01aField = value
        End Set
    End Property
    
    Public Property r02() As String
        Get
            Return Me.r02Field
        End Get
        Set
            Me.r02Field = value
        End Set
    End Property
    
    Public Property r03() As String
        Get
            Return Me.r03Field
        End Get
        Set
            Me.r03Field = value
        End Set
    End Property
    
    Public Property r04() As String
        Get
            Return Me.r04Field
        End Get
        Set
            Me.r04Field = value
        End Set
    End Property
    
    Public Property r05() As String
        Get
            Return Me.r05Field
        End Get
        Set
            Me.r05Field = value
        End Set
    End Property
    
    Public Property r06() As String
        Get
            Return Me.r06Field
        End Get
        Set
            Me.r06Field = value
        End Set
    End Property
    
    Public Property r07() As String
        Get
            Return Me.r07Field
        End Get
        Set
            Me.r07Field = value
        End Set
    End Property
    
    Public Property r08() As String
        Get
            Return Me.r08Field
        End Get
        Set
            Me.r08Field = value
        End Set
    End Property
    
    Public Property r08b() As Decimal
        Get
            Return Me.r08bField
        End Get
        Set
            Me.r08bField = value
        End Set
    End Property
End Class

#End Region

#Region "Class TACast2"

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class cast2
    
    Private raField As String
    
    Private rbField As String
    
    Private rcField As String
    
    Private rdField As String
    
    Private reField As String
    
    Private rfField As String
    
    Public Property rA() As String
        Get
            Return Me.raField
        End Get
        Set
            Me.raField = value
        End Set
    End Property
    
    Public Property rB() As String
        Get
            Return Me.rbField
        End Get
        Set
            Me.rbField = value
        End Set
    End Property
    
    Public Property rC() As String
        Get
            Return Me.rcField
        End Get
        Set
            Me.rcField = value
        End Set
    End Property
    
    Public Property rD() As String
        Get
            Return Me.rdField
        End Get
        Set
            Me.rdField = value
        End Set
    End Property
    
    Public Property rE() As String
        Get
            Return Me.reField
        End Get
        Set
            Me.reField = value
        End Set
    End Property
    
    Public Property rF() As String
        Get
            Return Me.rfField
        End Get
        Set
            Me.rfField = value
        End Set
    End Property
End Class

#End Region

#Region "Class TACast3"

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class cast3
    
    Private poukazatBonusField As poukazat
    
    Private poukazatPremiuField As poukazat
    
    Private poukazatBonusNaUrokyField As poukazat
    
    Private sposobPlatbyField As sposobPlatby
    
    Private iBANField As String
    
    Public Property poukazatBonus() As poukazat
        Get
            Return Me.poukazatBonusField
        End Get
        Set
            Me.poukazatBonusField = value
        End Set
    End Property
    
    Public Property poukazatPremiu() As poukazat
        Get
            Return Me.poukazatPremiuField
        End Get
        Set
            Me.poukazatPremiuField = value
        End Set
    End Property
    
    Public Property poukazatBonusNaUroky() As poukazat
        Get
            Return Me.poukazatBonusNaUrokyField
        End Get
        Set
            Me.poukazatBonusNaUrokyField = value
        End Set
    End Property
    
    Public Property sposobPlatby() As sposobPlatby
        Get
            Return Me.sposobPlatbyField
        End Get
        Set
            Me.sposobPlatbyField = value
        End Set
    End Property
    
    Public Property IBAN() As String
        Get
            Return Me.iBANField
        End Get
        Set
            Me.iBANField = value
        End Set
    End Property
End Class

#End Region

#Region "Class TAPoukazat"

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", ElementName:="poukazatBonus", IsNullable:=false)>  _
Public Class poukazat
    
    Private ziadamField As Decimal
    
    Private sumaField As String
    
    Public Property ziadam() As Decimal
        Get
            Return Me.ziadamField
        End Get
        Set
            Me.ziadamField = value
        End Set
    End Property
    
    Public Property suma() As String
        Get
            Return Me.sumaField
        End Get
        Set
            Me.sumaField = value
        End Set
    End Property
End Class

#End Region

#Region "Class TADokument"

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class dokument
    
    Private hlavickaField As hlavicka
    
    Private teloField As telo
    
    Private vyhotovilField As vyhotovil
    
    Private appendixRemovedField As Byte
    
    Private appendixRemovedFieldSpecified As Boolean
    
    Public Property hlavicka() As hlavicka
        Get
            Return Me.hlavickaField
        End Get
        Set
            Me.hlavickaField = value
        End Set
    End Property
    
    Public Property telo() As telo
        Get
            Return Me.teloField
        End Get
        Set
            Me.teloField = value
        End Set
    End Property
    
    Public Property vyhotovil() As vyhotovil
        Get
            Return Me.vyhotovilField
        End Get
        Set
            Me.vyhotovilField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property appendixRemoved() As Byte
        Get
            Return Me.appendixRemovedField
        End Get
        Set
            Me.appendixRemovedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property appendixRemovedSpecified() As Boolean
        Get
            Return Me.appendixRemovedFieldSpecified
        End Get
        Set
            Me.appendixRemovedFieldSpecified = value
        End Set
    End Property
End Class

#End Region

#Region "Class TAHlavicka"

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class hlavicka
    
    Private dicField As String
    
    Private druhPrehladuField As druhPrehladu
    
    Private zdanovacieObdobieField As zdanovacieObdobie
    
    Private datumZisteniaOPField As String
    
    Private foField As fo
    
    Private poField As po
    
    Private sidloField As sidlo
    
    Private podavaField As podava
    
    Private telField As String
    
    Private emailField As String
    
    Public Property dic() As String
        Get
            Return Me.dicField
        End Get
        Set
            Me.dicField = value
        End Set
    End Property
    
    Public Property druhPrehladu() As druhPrehladu
        Get
            Return Me.druhPrehladuField
        End Get
        Set
            Me.druhPrehladuField = value
        End Set
    End Property
    
    Public Property zdanovacieObdobie() As zdanovacieObdobie
        Get
            Return Me.zdanovacieObdobieField
        End Get
        Set
            Me.zdanovacieObdobieField = value
        End Set
    End Property
    
    Public Property datumZisteniaOP() As String
        Get
            Return Me.datumZisteniaOPField
        End Get
        Set
            Me.datumZisteniaOPField = value
        End Set
    End Property
    
    Public Property fo() As fo
        Get
            Return Me.foField
        End Get
        Set
            Me.foField = value
        End Set
    End Property
    
    Public Property po() As po
        Get
            Return Me.poField
        End Get
        Set
            Me.poField = value
        End Set
    End Property
    
    Public Property sidlo() As sidlo
        Get
            Return Me.sidloField
        End Get
        Set
            Me.sidloField = value
        End Set
    End Property
    
    Public Property podava() As podava
        Get
            Return Me.podavaField
        End Get
        Set
            Me.podavaField = value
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
    
    Public Property email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
End Class

#End Region

#Region "Class TAFo"

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class fo
    
    Private priezviskoField As String
    
    Private menoField As String
    
    Private titulField As String
    
    Private titulZaField As String
    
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
    
    Public Property titul() As String
        Get
            Return Me.titulField
        End Get
        Set
            Me.titulField = value
        End Set
    End Property
    
    Public Property titulZa() As String
        Get
            Return Me.titulZaField
        End Get
        Set
            Me.titulZaField = value
        End Set
    End Property
End Class

#End Region

#Region "Class TASidlo"

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class sidlo
    
    Private ulicaField As String
    
    Private cisloField As String
    
    Private pscField As String
    
    Private obecField As String
    
    Private statField As String
    
    Public Property ulica() As String
        Get
            Return Me.ulicaField
        End Get
        Set
            Me.ulicaField = value
        End Set
    End Property
    
    Public Property cislo() As String
        Get
            Return Me.cisloField
        End Get
        Set
            Me.cisloField = value
        End Set
    End Property
    
    Public Property psc() As String
        Get
            Return Me.pscField
        End Get
        Set
            Me.pscField = value
        End Set
    End Property
    
    Public Property obec() As String
        Get
            Return Me.obecField
        End Get
        Set
            Me.obecField = value
        End Set
    End Property
    
    Public Property stat() As String
        Get
            Return Me.statField
        End Get
        Set
            Me.statField = value
        End Set
    End Property
End Class

#End Region

#Region "Class TAPodava"

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class podava
    
    Private priezviskoField As String
    
    Private menoField As String
    
    Private titulField As String
    
    Private titulZaField As String
    
    Private rodneCisloField As String
    
    Private datumNarodeniaField As String
    
    Private dicField As String
    
    Private obchodneMenoField As String
    
    Private pravnaFormaField As String
    
    Private ulicaField As String
    
    Private cisloField As String
    
    Private pscField As String
    
    Private obecField As String
    
    Private statField As String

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
    
    Public Property titul() As String
        Get
            Return Me.titulField
        End Get
        Set
            Me.titulField = value
        End Set
    End Property
    
    Public Property titulZa() As String
        Get
            Return Me.titulZaField
        End Get
        Set
            Me.titulZaField = value
        End Set
    End Property
    
    Public Property rodneCislo() As String
        Get
            Return Me.rodneCisloField
        End Get
        Set
            Me.rodneCisloField = value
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
    
    Public Property dic() As String
        Get
            Return Me.dicField
        End Get
        Set
            Me.dicField = value
        End Set
    End Property
    
    Public Property obchodneMeno() As String
        Get
            Return Me.obchodneMenoField
        End Get
        Set
            Me.obchodneMenoField = value
        End Set
    End Property
    
    Public Property pravnaForma() As String
        Get
            Return Me.pravnaFormaField
        End Get
        Set
            Me.pravnaFormaField = value
        End Set
    End Property
    
    Public Property ulica() As String
        Get
            Return Me.ulicaField
        End Get
        Set
            Me.ulicaField = value
        End Set
    End Property
    
    Public Property cislo() As String
        Get
            Return Me.cisloField
        End Get
        Set
            Me.cisloField = value
        End Set
    End Property
    
    Public Property psc() As String
        Get
            Return Me.pscField
        End Get
        Set
            Me.pscField = value
        End Set
    End Property
    
    Public Property obec() As String
        Get
            Return Me.obecField
        End Get
        Set
            Me.obecField = value
        End Set
    End Property
    
    Public Property stat() As String
        Get
            Return Me.statField
        End Get
        Set
            Me.statField = value
        End Set
    End Property
    

End Class

#End Region

#Region "Class TATelo"

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class telo
    
    Private cast1Field As cast1
    
    Private cast2Field As cast2
    
    Private cast3Field As cast3
    
    Public Property cast1() As cast1
        Get
            Return Me.cast1Field
        End Get
        Set
            Me.cast1Field = value
        End Set
    End Property
    
    Public Property cast2() As cast2
        Get
            Return Me.cast2Field
        End Get
        Set
            Me.cast2Field = value
        End Set
    End Property
    
    Public Property cast3() As cast3
        Get
            Return Me.cast3Field
        End Get
        Set
            Me.cast3Field = value
        End Set
    End Property
End Class

#End Region

#Region "Class TAVyhotovil"

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class vyhotovil
    
    Private menoField As String
    
    Private telField As String
    
    Private datumVyhotoveniaField As String
    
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
    
    Public Property datumVyhotovenia() As String
        Get
            Return Me.datumVyhotoveniaField
        End Get
        Set
            Me.datumVyhotoveniaField = value
        End Set
    End Property
End Class

#End Region

End Namespace
