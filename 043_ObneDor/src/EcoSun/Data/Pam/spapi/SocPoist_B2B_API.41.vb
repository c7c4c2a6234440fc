' Declares plain data holders nested inside SocPoist_B2B_API, with no methods, validation or
' shared state. Properties51 gathers a long run of read-write auto-properties, each typed by its
' own separately declared named type rather than by String or a number, so one instance holds one
' object per named field. The small classes further down hold only String properties named type
' and, in some of them, format. Nothing here enforces a call order or fills a value, so every
' property starts as Nothing until a caller assigns it.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties51
        ''' <summary>
        ''' Each property is an auto-property with no backing logic, so adding a field means
        ''' declaring both the property and its type. The lower-camel names are the public member
        ''' names as they stand, so renaming one changes what callers must reference.
        ''' </summary>
        Public Property vzNp As Vznp1
        Public Property vzSpIpPvn As Vzspippvn1
        Public Property vzUp As Vzup1
        Public Property vzIp As Vzip1
        Public Property vzPvn As Vzpvn1
        Public Property vzGp As Vzgp1
        Public Property vzRfs As Vzrfs1
        Public Property gpZl As Gpzl1
        Public Property rfsZl As Rfszl1
        Public Property typZamestnanca As Typzamestnanca2
        Public Property subeh As Subeh1
        ''' <summary>
        ''' These members get no special handling compared with the others, and their order in the
        ''' class has no effect on how the compiler treats them.
        ''' </summary>
        Public Property uuid As Uuid4
        Public Property createdDate As Createddate4
        Public Property createdBy As Createdby4
        Public Property lastUpdated As Lastupdated4
        Public Property lastUpdatedBy As Lastupdatedby4
        Public Property vzZecNp As Vzzecnp1
        Public Property vzZecSp As Vzzecsp1
        Public Property vzZecUp As Vzzecup1
        Public Property vzZecIp As Vzzecip1
        Public Property vzZecPvn As Vzzecpvn1
        Public Property vzZecGp As Vzzecgp1
        Public Property vzZecRfs As Vzzecrfs1
        Public Property typRole As Typrole1
        Public Property typRoleExt As Typroleext1
        Public Property pocetDniObdobia As Pocetdniobdobia1
        Public Property vylucDobyOd As Vylucdobyod1
        Public Property vylucDobyDo As Vylucdobydo1
        Public Property vylucDobyTrva As Vylucdobytrva1
        ''' <summary>
        ''' mv is typed as Mv, with no numeric suffix, unlike its neighbours; it is still just
        ''' another auto-property.
        ''' </summary>
        Public Property mv As Mv
        Public Property vzZecOsp As Vzzecosp1
        Public Property ospZec As Ospzec1
        Public Property icpv As Icpv5
        Public Property podporaSkrPrac As Podporaskrprac1
        Public Property vzPodporaSkrPrac As Vzpodporaskrprac1
        Public Property pocetHodin As Pocethodin1
        Public Property rcName As Rcname1
        Public Property upZec As Upzec1
        Public Property gpZec As Gpzec1
        Public Property rfsZec As Rfszec1
        Public Property npSubehHidden As Npsubehhidden1
        ''' <summary>
        ''' The actual prefixed Neplati and Oprava members come in pairs per prefix, while the
        ''' unprefixed Oprava and Neplati members further down appear in a different order; each is
        ''' a separate member with its own type, so changing the shape of one pair means editing
        ''' both sides.
        ''' </summary>
        Public Property actualNpNeplati As Actualnpneplati1
        Public Property actualNpOprava As Actualnpoprava1
        Public Property actualSpNeplati As Actualspneplati1
        Public Property actualSpOprava As Actualspoprava1
        Public Property actualIpNeplati As Actualipneplati1
        Public Property actualIpOprava As Actualipoprava1
        Public Property actualPvnNeplati As Actualpvnneplati1
        Public Property actualPvnOprava As Actualpvnoprava1
        Public Property actualUpNeplati As Actualupneplati1
        Public Property actualUpOprava As Actualupoprava1
        Public Property actualGpNeplati As Actualgpneplati1
        Public Property actualGpOprava As Actualgpoprava1
        Public Property actualRfsNeplati As Actualrfsneplati1
        Public Property actualRfsOprava As Actualrfsoprava1
        Public Property npOprava As Npoprava1
        Public Property upNeplati As Upneplati1
        Public Property gpOprava As Gpoprava1
        Public Property upOprava As Upoprava1
        Public Property gpNeplati As Gpneplati1
        Public Property rfsOprava As Rfsoprava1
        Public Property ipOprava As Ipoprava1
        Public Property rfsNeplati As Rfsneplati1
        Public Property pvnOprava As Pvnoprava1
        Public Property spOprava As Spoprava1
        Public Property dohoda As Dohoda3
        Public Property spNeplati As Spneplati1
        Public Property npNeplati As Npneplati1
        Public Property pvnNeplati As Pvnneplati1
        Public Property ipNeplati As Ipneplati1
        Public Property vzZecOspView As Vzzecospview1
        Public Property ospZecView As Ospzecview1
        Public Property vylucDobyDoView As Vylucdobydoview1
        Public Property vylucDobyOdView As Vylucdobyodview1
        Public Property podporaSkrPracView As Podporaskrpracview1
        Public Property vzPodporaSkrPracView As Vzpodporaskrpracview1
        Public Property poradoveCisloView As Poradovecisloview1
        Public Property rozsahSpView As Rozsahspview1
        Public Property spippvnSubeh As Spippvnsubeh1
        Public Property plati As Plati1
        Public Property npSubeh As Npsubeh1
        Public Property oprava As Oprava1
        Public Property neplati As Neplati1
        Public Property subehAno As Subehano1
        Public Property subehNie As Subehnie1
        Public Property rfsZelRound As Rfszelround1
        Public Property rfsZel As Rfszel1
        Public Property gpZelRound As Gpzelround1
        ''' <summary>
        ''' key is the last member here; because Properties51 is Partial, other Partial declarations
        ''' of it inside SocPoist_B2B_API can add further members that merge into the same class.
        ''' </summary>
        Public Property key As Key5
    End Class

    ''' <summary>
    ''' Id12 and the classes after it carry only String values, which default to Nothing and accept
    ''' any text, since nothing here checks them.
    ''' </summary>
    Public Class Id12
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Ipneplatidb1
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' Classes with only type have no format member, so code that reads format can use only the
    ''' classes that declare it.
    ''' </summary>
    Public Class Ipzec1
        Public Property type As String
    End Class

    Public Class Ipzel1
        Public Property type As String
    End Class

    Public Class Npzec1
        Public Property type As String
    End Class

    Public Class Npzel1
        Public Property type As String
    End Class

    ''' <summary>
    ''' Same two-string shape as Id12, kept as a distinct type so that a property typed Pocetdeti1
    ''' cannot take an Id12 value.
    ''' </summary>
    Public Class Pocetdeti1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetkaldni1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetdnistrajku
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Poradovecislo1
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' Pvnzec1 and Pvnzel1 match in shape but are separate types, so one cannot stand in for the
    ''' other.
    ''' </summary>
    Public Class Pvnzec1
        Public Property type As String
    End Class

    Public Class Pvnzel1
        Public Property type As String
    End Class

    Partial Public Class Rodnecislo5
    End Class

End Class
End Namespace
