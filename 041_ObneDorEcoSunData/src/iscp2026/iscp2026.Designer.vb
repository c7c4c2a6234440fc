Option Strict Off
Option Explicit On

Namespace iscp2026

    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Class t_oktober

        Private zucmzdaoField As String

        Private mzdnadcasoField As String

        Private mzdzvyhoField As String

        Private psnField As String

        Private plathodoField As String

        Private osnField As String

        Private nadcashodoField As String

        Public Property zucmzdao() As String
            Get
                Return Me.zucmzdaoField
            End Get
            Set(ByVal value As String)
                Me.zucmzdaoField = value
            End Set
        End Property

        Public Property mzdnadcaso() As String
            Get
                Return Me.mzdnadcasoField
            End Get
            Set(ByVal value As String)
                Me.mzdnadcasoField = value
            End Set
        End Property

        Public Property mzdzvyho() As String
            Get
                Return Me.mzdzvyhoField
            End Get
            Set(ByVal value As String)
                Me.mzdzvyhoField = value
            End Set
        End Property

        Public Property psn() As String
            Get
                Return Me.psnField
            End Get
            Set(ByVal value As String)
                Me.psnField = value
            End Set
        End Property

        Public Property plathodo() As String
            Get
                Return Me.plathodoField
            End Get
            Set(ByVal value As String)
                Me.plathodoField = value
            End Set
        End Property

        Public Property osn() As String
            Get
                Return Me.osnField
            End Get
            Set(ByVal value As String)
                Me.osnField = value
            End Set
        End Property

        Public Property nadcashodo() As String
            Get
                Return Me.nadcashodoField
            End Get
            Set(ByVal value As String)
                Me.nadcashodoField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Class t_zamestnanec

        Private idecField As String

        Private vekField As String

        Private zamestField As String

        Private skisco08Field As String

        Private pracpoziciaField As String

        Private postihnutieField As t_zamestnanecPostihnutie

        Private pohlavieField As t_zamestnanecPohlavie

        Private vzdelanieField As String

        Private odborvzdelaniaField As String

        Private tartriedaField As String

        Private stupneField As t_zamestnanecStupne

        Private pracuvField As t_zamestnanecPracuv

        Private percentoField As String

        Private typzmluvyField As String

        Private tyzdfondField As String

        Private odpracdField As String

        Private nadcasField As String

        Private cassviatkyField As String

        Private cassobotaField As String

        Private casnedelaField As String

        Private cassobotanedelaField As String

        Private casnocnaField As String

        Private casstazField As String

        Private dovolenkaField As String

        Private pnField As String

        Private pvnField As String

        Private pvField As String

        Private cenapraceField As String

        Private zucmzdaField As String

        Private zakmzdaField As String

        Private pripladField As String

        Private premodmField As String

        Private pripladnadcasField As String

        Private pripladsobotaField As String

        Private pripladnedelaField As String

        Private pripladsobotanedelaField As String

        Private pripladsviatkyField As String

        Private pripladnocnaField As String

        Private pripladstazField As String

        Private mzdapohField As String

        Private nahradyField As String

        Private ostatneField As String

        Private letnevianocneodmenyField As String

        Private mzdanadcasField As String

        Private sporenieField As String

        Private nahzapohField As String

        Private caszapohField As String

        Private nahpnField As String

        Private plnziskField As String

        Private cistmzdaField As String

        Private priemzdaField As String

        Private pracoviskoField As String

        Private bydliskoField As String

        Private zakonField As String

        Private stprislField As String

        Private miestoField As t_zamestnanecMiesto

        Private miestoFieldSpecified As Boolean

        Private nastupField As String

        Private dobzamField As Object

        Private vystupField As String

        Private dosmzdammField As String

        Private oktoberField As t_oktober

        Public Property idec() As String
            Get
                Return Me.idecField
            End Get
            Set(ByVal value As String)
                Me.idecField = value
            End Set
        End Property

        Public Property vek() As String
            Get
                Return Me.vekField
            End Get
            Set(ByVal value As String)
                Me.vekField = value
            End Set
        End Property

        Public Property zamest() As String
            Get
                Return Me.zamestField
            End Get
            Set(ByVal value As String)
                Me.zamestField = value
            End Set
        End Property

        Public Property skisco08() As String
            Get
                Return Me.skisco08Field
            End Get
            Set(ByVal value As String)
                Me.skisco08Field = value
            End Set
        End Property

        Public Property pracpozicia() As String
            Get
                Return Me.pracpoziciaField
            End Get
            Set(ByVal value As String)
                Me.pracpoziciaField = value
            End Set
        End Property

        Public Property postihnutie() As t_zamestnanecPostihnutie
            Get
                Return Me.postihnutieField
            End Get
            Set(ByVal value As t_zamestnanecPostihnutie)
                Me.postihnutieField = value
            End Set
        End Property

        Public Property pohlavie() As t_zamestnanecPohlavie
            Get
                Return Me.pohlavieField
            End Get
            Set(ByVal value As t_zamestnanecPohlavie)
                Me.pohlavieField = value
            End Set
        End Property

        Public Property vzdelanie() As String
            Get
                Return Me.vzdelanieField
            End Get
            Set(ByVal value As String)
                Me.vzdelanieField = value
            End Set
        End Property

        Public Property odborvzdelania() As String
            Get
                Return Me.odborvzdelaniaField
            End Get
            Set(ByVal value As String)
                Me.odborvzdelaniaField = value
            End Set
        End Property

        Public Property tartrieda() As String
            Get
                Return Me.tartriedaField
            End Get
            Set(ByVal value As String)
                Me.tartriedaField = value
            End Set
        End Property

        Public Property stupne() As t_zamestnanecStupne
            Get
                Return Me.stupneField
            End Get
            Set(ByVal value As t_zamestnanecStupne)
                Me.stupneField = value
            End Set
        End Property

        Public Property pracuv() As t_zamestnanecPracuv
            Get
                Return Me.pracuvField
            End Get
            Set(ByVal value As t_zamestnanecPracuv)
                Me.pracuvField = value
            End Set
        End Property

        Public Property percento() As String
            Get
                Return Me.percentoField
            End Get
            Set(ByVal value As String)
                Me.percentoField = value
            End Set
        End Property

        Public Property typzmluvy() As String
            Get
                Return Me.typzmluvyField
            End Get
            Set(ByVal value As String)
                Me.typzmluvyField = value
            End Set
        End Property

        Public Property tyzdfond() As String
            Get
                Return Me.tyzdfondField
            End Get
            Set(ByVal value As String)
                Me.tyzdfondField = value
            End Set
        End Property

        Public Property odpracd() As String
            Get
                Return Me.odpracdField
            End Get
            Set(ByVal value As String)
                Me.odpracdField = value
            End Set
        End Property

        Public Property nadcas() As String
            Get
                Return Me.nadcasField
            End Get
            Set(ByVal value As String)
                Me.nadcasField = value
            End Set
        End Property

        Public Property cassviatky() As String
            Get
                Return Me.cassviatkyField
            End Get
            Set(ByVal value As String)
                Me.cassviatkyField = value
            End Set
        End Property

        Public Property cassobota() As String
            Get
                Return Me.cassobotaField
            End Get
            Set(ByVal value As String)
                Me.cassobotaField = value
            End Set
        End Property

        Public Property casnedela() As String
            Get
                Return Me.casnedelaField
            End Get
            Set(ByVal value As String)
                Me.casnedelaField = value
            End Set
        End Property

        Public Property cassobotanedela() As String
            Get
                Return Me.cassobotanedelaField
            End Get
            Set(ByVal value As String)
                Me.cassobotanedelaField = value
            End Set
        End Property

        Public Property casnocna() As String
            Get
                Return Me.casnocnaField
            End Get
            Set(ByVal value As String)
                Me.casnocnaField = value
            End Set
        End Property

        Public Property casstaz() As String
            Get
                Return Me.casstazField
            End Get
            Set(ByVal value As String)
                Me.casstazField = value
            End Set
        End Property

        Public Property dovolenka() As String
            Get
                Return Me.dovolenkaField
            End Get
            Set(ByVal value As String)
                Me.dovolenkaField = value
            End Set
        End Property

        Public Property pn() As String
            Get
                Return Me.pnField
            End Get
            Set(ByVal value As String)
                Me.pnField = value
            End Set
        End Property

        Public Property pvn() As String
            Get
                Return Me.pvnField
            End Get
            Set(ByVal value As String)
                Me.pvnField = value
            End Set
        End Property

        Public Property pv() As String
            Get
                Return Me.pvField
            End Get
            Set(ByVal value As String)
                Me.pvField = value
            End Set
        End Property

        Public Property cenaprace() As String
            Get
                Return Me.cenapraceField
            End Get
            Set(ByVal value As String)
                Me.cenapraceField = value
            End Set
        End Property

        Public Property zucmzda() As String
            Get
                Return Me.zucmzdaField
            End Get
            Set(ByVal value As String)
                Me.zucmzdaField = value
            End Set
        End Property

        Public Property zakmzda() As String
            Get
                Return Me.zakmzdaField
            End Get
            Set(ByVal value As String)
                Me.zakmzdaField = value
            End Set
        End Property

        Public Property priplad() As String
            Get
                Return Me.pripladField
            End Get
            Set(ByVal value As String)
                Me.pripladField = value
            End Set
        End Property

        Public Property premodm() As String
            Get
                Return Me.premodmField
            End Get
            Set(ByVal value As String)
                Me.premodmField = value
            End Set
        End Property

        Public Property pripladnadcas() As String
            Get
                Return Me.pripladnadcasField
            End Get
            Set(ByVal value As String)
                Me.pripladnadcasField = value
            End Set
        End Property

        Public Property pripladsobota() As String
            Get
                Return Me.pripladsobotaField
            End Get
            Set(ByVal value As String)
                Me.pripladsobotaField = value
            End Set
        End Property

        Public Property pripladnedela() As String
            Get
                Return Me.pripladnedelaField
            End Get
            Set(ByVal value As String)
                Me.pripladnedelaField = value
            End Set
        End Property

        Public Property pripladsobotanedela() As String
            Get
                Return Me.pripladsobotanedelaField
            End Get
            Set(ByVal value As String)
                Me.pripladsobotanedelaField = value
            End Set
        End Property

        Public Property pripladsviatky() As String
            Get
                Return Me.pripladsviatkyField
            End Get
            Set(ByVal value As String)
                Me.pripladsviatkyField = value
            End Set
        End Property

        Public Property pripladnocna() As String
            Get
                Return Me.pripladnocnaField
            End Get
            Set(ByVal value As String)
                Me.pripladnocnaField = value
            End Set
        End Property

        Public Property pripladstaz() As String
            Get
                Return Me.pripladstazField
            End Get
            Set(ByVal value As String)
                Me.pripladstazField = value
            End Set
        End Property

        Public Property mzdapoh() As String
            Get
                Return Me.mzdapohField
            End Get
            Set(ByVal value As String)
                Me.mzdapohField = value
            End Set
        End Property

        Public Property nahrady() As String
            Get
                Return Me.nahradyField
            End Get
            Set(ByVal value As String)
                Me.nahradyField = value
            End Set
        End Property

        Public Property ostatne() As String
            Get
                Return Me.ostatneField
            End Get
            Set(ByVal value As String)
                Me.ostatneField = value
            End Set
        End Property

        Public Property letnevianocneodmeny() As String
            Get
                Return Me.letnevianocneodmenyField
            End Get
            Set(ByVal value As String)
                Me.letnevianocneodmenyField = value
            End Set
        End Property

        Public Property mzdanadcas() As String
            Get
                Return Me.mzdanadcasField
            End Get
            Set(ByVal value As String)
                Me.mzdanadcasField = value
            End Set
        End Property

        Public Property sporenie() As String
            Get
                Return Me.sporenieField
            End Get
            Set(ByVal value As String)
                Me.sporenieField = value
            End Set
        End Property

        Public Property nahzapoh() As String
            Get
                Return Me.nahzapohField
            End Get
            Set(ByVal value As String)
                Me.nahzapohField = value
            End Set
        End Property

        Public Property caszapoh() As String
            Get
                Return Me.caszapohField
            End Get
            Set(ByVal value As String)
                Me.caszapohField = value
            End Set
        End Property

        Public Property nahpn() As String
            Get
                Return Me.nahpnField
            End Get
            Set(ByVal value As String)
                Me.nahpnField = value
            End Set
        End Property

        Public Property plnzisk() As String
            Get
                Return Me.plnziskField
            End Get
            Set(ByVal value As String)
                Me.plnziskField = value
            End Set
        End Property

        Public Property cistmzda() As String
            Get
                Return Me.cistmzdaField
            End Get
            Set(ByVal value As String)
                Me.cistmzdaField = value
            End Set
        End Property

        Public Property priemzda() As String
            Get
                Return Me.priemzdaField
            End Get
            Set(ByVal value As String)
                Me.priemzdaField = value
            End Set
        End Property

        Public Property pracovisko() As String
            Get
                Return Me.pracoviskoField
            End Get
            Set(ByVal value As String)
                Me.pracoviskoField = value
            End Set
        End Property

        Public Property bydlisko() As String
            Get
                Return Me.bydliskoField
            End Get
            Set(ByVal value As String)
                Me.bydliskoField = value
            End Set
        End Property

        Public Property zakon() As String
            Get
                Return Me.zakonField
            End Get
            Set(ByVal value As String)
                Me.zakonField = value
            End Set
        End Property

        Public Property stprisl() As String
            Get
                Return Me.stprislField
            End Get
            Set(ByVal value As String)
                Me.stprislField = value
            End Set
        End Property

        Public Property miesto() As t_zamestnanecMiesto
            Get
                Return Me.miestoField
            End Get
            Set(ByVal value As t_zamestnanecMiesto)
                Me.miestoField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property miestoSpecified() As Boolean
            Get
                Return Me.miestoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.miestoFieldSpecified = value
            End Set
        End Property

        Public Property nastup() As String
            Get
                Return Me.nastupField
            End Get
            Set(ByVal value As String)
                Me.nastupField = value
            End Set
        End Property

        Public Property dobzam() As Object
            Get
                Return Me.dobzamField
            End Get
            Set(ByVal value As Object)
                Me.dobzamField = value
            End Set
        End Property

        Public Property vystup() As String
            Get
                Return Me.vystupField
            End Get
            Set(ByVal value As String)
                Me.vystupField = value
            End Set
        End Property

        Public Property dosmzdamm() As String
            Get
                Return Me.dosmzdammField
            End Get
            Set(ByVal value As String)
                Me.dosmzdammField = value
            End Set
        End Property

        Public Property oktober() As t_oktober
            Get
                Return Me.oktoberField
            End Get
            Set(ByVal value As t_oktober)
                Me.oktoberField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Class t_subor

        Private zistovanieField As t_suborZistovanie

        Private obdobie_odField As String

        Private obdobie_doField As String

        Private sw_firmaField As String

        Private programField As String

        Private verziaField As String

        Public Property zistovanie() As t_suborZistovanie
            Get
                Return Me.zistovanieField
            End Get
            Set(ByVal value As t_suborZistovanie)
                Me.zistovanieField = value
            End Set
        End Property

        Public Property obdobie_od() As String
            Get
                Return Me.obdobie_odField
            End Get
            Set(ByVal value As String)
                Me.obdobie_odField = value
            End Set
        End Property

        Public Property obdobie_do() As String
            Get
                Return Me.obdobie_doField
            End Get
            Set(ByVal value As String)
                Me.obdobie_doField = value
            End Set
        End Property

        Public Property sw_firma() As String
            Get
                Return Me.sw_firmaField
            End Get
            Set(ByVal value As String)
                Me.sw_firmaField = value
            End Set
        End Property

        Public Property program() As String
            Get
                Return Me.programField
            End Get
            Set(ByVal value As String)
                Me.programField = value
            End Set
        End Property

        Public Property verzia() As String
            Get
                Return Me.verziaField
            End Get
            Set(ByVal value As String)
                Me.verziaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Class t_respondent

        Private icoField As String

        Private nazovField As String

        Private ul_cisField As String

        Private obecField As String

        Private pscField As String

        Private uzemieField As String

        Private p_formaField As String

        Private vlastnicField As t_respondentVlastnic

        Private vlastnicFieldSpecified As Boolean

        Private odvetvieField As String

        Private odb_zvazField As t_odb_zvaz

        Private odb_zvazFieldSpecified As Boolean

        Private kol_zmlField As t_respondentKol_zml

        Private kol_zmlFieldSpecified As Boolean

        Private poc_praczField As String

        Private poc_praczpField As String

        Private poc_pracpField As String

        Private trh_vyrField As t_respondentTrh_vyr

        Public Property ico() As String
            Get
                Return Me.icoField
            End Get
            Set(ByVal value As String)
                Me.icoField = value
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

        Public Property ul_cis() As String
            Get
                Return Me.ul_cisField
            End Get
            Set(ByVal value As String)
                Me.ul_cisField = value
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

        Public Property uzemie() As String
            Get
                Return Me.uzemieField
            End Get
            Set(ByVal value As String)
                Me.uzemieField = value
            End Set
        End Property

        Public Property p_forma() As String
            Get
                Return Me.p_formaField
            End Get
            Set(ByVal value As String)
                Me.p_formaField = value
            End Set
        End Property

        Public Property vlastnic() As t_respondentVlastnic
            Get
                Return Me.vlastnicField
            End Get
            Set(ByVal value As t_respondentVlastnic)
                Me.vlastnicField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property vlastnicSpecified() As Boolean
            Get
                Return Me.vlastnicFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.vlastnicFieldSpecified = value
            End Set
        End Property

        Public Property odvetvie() As String
            Get
                Return Me.odvetvieField
            End Get
            Set(ByVal value As String)
                Me.odvetvieField = value
            End Set
        End Property

        Public Property odb_zvaz() As t_odb_zvaz
            Get
                Return Me.odb_zvazField
            End Get
            Set(ByVal value As t_odb_zvaz)
                Me.odb_zvazField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property odb_zvazSpecified() As Boolean
            Get
                Return Me.odb_zvazFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.odb_zvazFieldSpecified = value
            End Set
        End Property

        Public Property kol_zml() As t_respondentKol_zml
            Get
                Return Me.kol_zmlField
            End Get
            Set(ByVal value As t_respondentKol_zml)
                Me.kol_zmlField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property kol_zmlSpecified() As Boolean
            Get
                Return Me.kol_zmlFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.kol_zmlFieldSpecified = value
            End Set
        End Property

        Public Property poc_pracz() As String
            Get
                Return Me.poc_praczField
            End Get
            Set(ByVal value As String)
                Me.poc_praczField = value
            End Set
        End Property

        Public Property poc_praczp() As String
            Get
                Return Me.poc_praczpField
            End Get
            Set(ByVal value As String)
                Me.poc_praczpField = value
            End Set
        End Property

        Public Property poc_pracp() As String
            Get
                Return Me.poc_pracpField
            End Get
            Set(ByVal value As String)
                Me.poc_pracpField = value
            End Set
        End Property

        Public Property trh_vyr() As t_respondentTrh_vyr
            Get
                Return Me.trh_vyrField
            End Get
            Set(ByVal value As t_respondentTrh_vyr)
                Me.trh_vyrField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' ROOT ELEMENT OF XML FOR ISCP REPORTS
    ''' </summary>
    <System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.trexima.sk/xsd/iscp/1"),
     System.Xml.Serialization.XmlRootAttribute("iscp", [Namespace]:="http://www.trexima.sk/xsd/iscp/1", IsNullable:=False)>
    Public Class iscp

        Private suborField As t_subor

        Private respondentField As t_respondent

        Private zamestnanciField() As t_zamestnanec

        Public Sub New()
            SchemaLocation = "http://www.trexima.sk/xsd/iscp/1 iscp2026.xsd"
        End Sub

        <System.Xml.Serialization.XmlAttributeAttribute("schemaLocation", [Namespace]:="http://www.w3.org/2001/XMLSchema-instance")>
        Public Property SchemaLocation As String

        Public Property subor() As t_subor
            Get
                Return Me.suborField
            End Get
            Set(ByVal value As t_subor)
                Me.suborField = value
            End Set
        End Property

        Public Property respondent() As t_respondent
            Get
                Return Me.respondentField
            End Get
            Set(ByVal value As t_respondent)
                Me.respondentField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("zamestnanec", IsNullable:=False)>
        Public Property zamestnanci() As t_zamestnanec()
            Get
                Return Me.zamestnanciField
            End Get
            Set(ByVal value As t_zamestnanec())
                Me.zamestnanciField = value
            End Set
        End Property
    End Class

End Namespace
