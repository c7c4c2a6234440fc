' Nested classes of SocPoist_B2B_API that give a JSON document a typed shape. Properties47 holds
' one property per key, and each property is an instance of a small class whose only members are a
' type string and, for some, a format string. When a JSON object is bound onto Properties47, each
' key fills its matching class, and callers read the strings through that property. Nothing here
' involves methods, shared state or a required call order, since every member is a plain
' auto-implemented property. Option Strict Off allows late binding and implicit narrowing
' conversions anywhere in this file.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    '************************************************************************************
    '*******************************   CLASSES FOR JSON   *******************************
    '************************************************************************************

    Partial Public Class Properties47
        ''' <summary>
        ''' Each property is typed by its own nested class rather than a shared one, so changing one
        ''' class leaves the others untouched. Each property name keeps the exact spelling and
        ''' casing of its key, which matters to any serializer that maps keys to properties by name.
        ''' </summary>
        Public Property vzNp As SocPoist_B2B_API.Vznp1
        Public Property vzSpIpPvn As SocPoist_B2B_API.Vzspippvn1
        Public Property vzUp As SocPoist_B2B_API.Vzup1
        Public Property vzIp As SocPoist_B2B_API.Vzip1
        Public Property vzPvn As SocPoist_B2B_API.Vzpvn1
        Public Property vzGp As SocPoist_B2B_API.Vzgp1
        Public Property vzRfs As SocPoist_B2B_API.Vzrfs1
        Public Property gpZl As SocPoist_B2B_API.Gpzl1
        Public Property rfsZl As SocPoist_B2B_API.Rfszl1
        Public Property typZamestnanca As SocPoist_B2B_API.Typzamestnanca2
        Public Property subeh As SocPoist_B2B_API.Subeh1
        ''' <summary>
        ''' uuid through lastUpdatedBy all use classes whose names end in 4. The digit is part of
        ''' the class name, so each of these properties must reference exactly that suffixed class.
        ''' </summary>
        Public Property uuid As SocPoist_B2B_API.Uuid4
        Public Property createdDate As SocPoist_B2B_API.Createddate4
        Public Property createdBy As SocPoist_B2B_API.Createdby4
        Public Property lastUpdated As SocPoist_B2B_API.Lastupdated4
        Public Property lastUpdatedBy As SocPoist_B2B_API.Lastupdatedby4
        Public Property vzZecNp As SocPoist_B2B_API.Vzzecnp1
        Public Property vzZecSp As SocPoist_B2B_API.Vzzecsp1
        Public Property vzZecUp As SocPoist_B2B_API.Vzzecup1
        Public Property vzZecIp As SocPoist_B2B_API.Vzzecip1
        Public Property vzZecPvn As SocPoist_B2B_API.Vzzecpvn1
        Public Property vzZecGp As SocPoist_B2B_API.Vzzecgp1
        Public Property vzZecRfs As SocPoist_B2B_API.Vzzecrfs1
        Public Property typRole As SocPoist_B2B_API.Typrole1
        Public Property typRoleExt As SocPoist_B2B_API.Typroleext1
        Public Property pocetDniObdobia As SocPoist_B2B_API.Pocetdniobdobia1
        Public Property vylucDobyOd As SocPoist_B2B_API.Vylucdobyod1
        Public Property vylucDobyDo As SocPoist_B2B_API.Vylucdobydo1
        Public Property vylucDobyTrva As SocPoist_B2B_API.Vylucdobytrva1
        ''' <summary>
        ''' mv is the only property in Properties47 whose class name carries no numeric suffix.
        ''' </summary>
        Public Property mv As SocPoist_B2B_API.Mv
        Public Property vzZecOsp As SocPoist_B2B_API.Vzzecosp1
        Public Property ospZec As SocPoist_B2B_API.Ospzec1
        Public Property icpv As SocPoist_B2B_API.Icpv5
        Public Property podporaSkrPrac As SocPoist_B2B_API.Podporaskrprac1
        Public Property vzPodporaSkrPrac As SocPoist_B2B_API.Vzpodporaskrprac1
        Public Property pocetHodin As SocPoist_B2B_API.Pocethodin1
        Public Property rcName As SocPoist_B2B_API.Rcname1
        Public Property upZec As SocPoist_B2B_API.Upzec1
        Public Property gpZec As SocPoist_B2B_API.Gpzec1
        Public Property rfsZec As SocPoist_B2B_API.Rfszec1
        Public Property npSubehHidden As SocPoist_B2B_API.Npsubehhidden1
        Public Property actualNpNeplati As SocPoist_B2B_API.Actualnpneplati1
        ''' <summary>
        ''' Each of the seven prefixes Np, Sp, Ip, Pvn, Up, Gp and Rfs appears here once with
        ''' Neplati and once with Oprava. Every one of those fourteen properties has its own class.
        ''' </summary>
        Public Property actualNpOprava As SocPoist_B2B_API.Actualnpoprava1
        Public Property actualSpNeplati As SocPoist_B2B_API.Actualspneplati1
        Public Property actualSpOprava As SocPoist_B2B_API.Actualspoprava1
        Public Property actualIpNeplati As SocPoist_B2B_API.Actualipneplati1
        Public Property actualIpOprava As SocPoist_B2B_API.Actualipoprava1
        Public Property actualPvnNeplati As SocPoist_B2B_API.Actualpvnneplati1
        Public Property actualPvnOprava As SocPoist_B2B_API.Actualpvnoprava1
        Public Property actualUpNeplati As SocPoist_B2B_API.Actualupneplati1
        Public Property actualUpOprava As SocPoist_B2B_API.Actualupoprava1
        Public Property actualGpNeplati As SocPoist_B2B_API.Actualgpneplati1
        Public Property actualGpOprava As SocPoist_B2B_API.Actualgpoprava1
        Public Property actualRfsNeplati As SocPoist_B2B_API.Actualrfsneplati1
        Public Property actualRfsOprava As SocPoist_B2B_API.Actualrfsoprava1
        ''' <summary>
        ''' The same seven prefixes reappear below without the actual prefix, again once with Oprava
        ''' and once with Neplati each. Here they are in no fixed order, and dohoda sits among them.
        ''' </summary>
        Public Property npOprava As SocPoist_B2B_API.Npoprava1
        Public Property upNeplati As SocPoist_B2B_API.Upneplati1
        Public Property gpOprava As SocPoist_B2B_API.Gpoprava1
        Public Property upOprava As SocPoist_B2B_API.Upoprava1
        Public Property gpNeplati As SocPoist_B2B_API.Gpneplati1
        Public Property rfsOprava As SocPoist_B2B_API.Rfsoprava1
        Public Property ipOprava As SocPoist_B2B_API.Ipoprava1
        Public Property rfsNeplati As SocPoist_B2B_API.Rfsneplati1
        Public Property pvnOprava As SocPoist_B2B_API.Pvnoprava1
        Public Property spOprava As SocPoist_B2B_API.Spoprava1
        Public Property dohoda As SocPoist_B2B_API.Dohoda3
        Public Property spNeplati As SocPoist_B2B_API.Spneplati1
        Public Property npNeplati As SocPoist_B2B_API.Npneplati1
        Public Property pvnNeplati As SocPoist_B2B_API.Pvnneplati1
        Public Property ipNeplati As SocPoist_B2B_API.Ipneplati1
        ''' <summary>
        ''' Six of these View properties share a base name with earlier properties (vzZecOsp,
        ''' ospZec, vylucDobyDo, vylucDobyOd, podporaSkrPrac, vzPodporaSkrPrac), yet each uses a
        ''' separate class. poradoveCisloView and rozsahSpView have no counterpart without View in
        ''' this class.
        ''' </summary>
        Public Property vzZecOspView As SocPoist_B2B_API.Vzzecospview1
        Public Property ospZecView As SocPoist_B2B_API.Ospzecview1
        Public Property vylucDobyDoView As SocPoist_B2B_API.Vylucdobydoview1
        Public Property vylucDobyOdView As SocPoist_B2B_API.Vylucdobyodview1
        Public Property podporaSkrPracView As SocPoist_B2B_API.Podporaskrpracview1
        Public Property vzPodporaSkrPracView As SocPoist_B2B_API.Vzpodporaskrpracview1
        Public Property poradoveCisloView As SocPoist_B2B_API.Poradovecisloview1
        Public Property rozsahSpView As SocPoist_B2B_API.Rozsahspview1
        Public Property spippvnSubeh As SocPoist_B2B_API.Spippvnsubeh1
        Public Property plati As SocPoist_B2B_API.Plati1
        Public Property npSubeh As SocPoist_B2B_API.Npsubeh1
        Public Property oprava As SocPoist_B2B_API.Oprava1
        Public Property neplati As SocPoist_B2B_API.Neplati1
        Public Property subehAno As SocPoist_B2B_API.Subehano1
        Public Property subehNie As SocPoist_B2B_API.Subehnie1
        Public Property rfsZelRound As SocPoist_B2B_API.Rfszelround1
        Public Property rfsZel As SocPoist_B2B_API.Rfszel1
        Public Property gpZelRound As SocPoist_B2B_API.Gpzelround1
        ''' <summary>
        ''' Every property in Properties47 is a reference type that starts as Nothing. A key missing
        ''' from the input therefore leaves its property Nothing, so code that reads these
        ''' properties has to test for Nothing before dereferencing them.
        ''' </summary>
        Public Property key As SocPoist_B2B_API.Key5
    End Class

    ''' <summary>
    ''' Id12 carries both strings, and each stays Nothing until assigned. Nothing and an empty
    ''' string remain distinct values for type and format.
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
    ''' Ipzec1 and the other classes that declare only type have no member for format. A format
    ''' value supplied for their keys is therefore not kept by these objects.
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
    ''' Pocetdeti1, Pocetkaldni1, Pocetdnistrajku and Poradovecislo1 all declare format next to
    ''' type. Both strings are available to readers of those keys.
    ''' </summary>
    Public Class Pocetdeti1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetkaldni1
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' Pocetdnistrajku, unlike its neighbours, has no numeric suffix. Any reference to it must use
    ''' the name exactly as declared.
    ''' </summary>
    Public Class Pocetdnistrajku
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Poradovecislo1
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' Pvnzec1 and Pvnzel1 are identical single-string classes but remain separate types. An
    ''' instance of one cannot be assigned where the other is expected.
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
