' Plain data classes with no logic. Properties33 groups one property per named field, each typed
' to its own small class, and small classes such as Id3 or Pocetdeti hold only a type string and,
' for some, a format string. Nothing here computes, validates or shares state, so outside code
' sets and reads every value, and each property is Nothing until assigned. Because
' SocPoist_B2B_API and Properties33 are declared Partial, more members of the same classes can be
' declared in other files of the namespace and are merged into one type at compile time.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API
    Partial Public Class Properties33
        ''' <summary>
        ''' Each property in this class is auto-implemented and of a class type, so it holds a
        ''' reference that defaults to Nothing. A caller reading through one, for example into
        ''' rozsahSp, must check it for Nothing first.
        ''' </summary>
        Public Property rozsahSp As Rozsahsp
        Public Property spZec As Spzec
        Public Property spZel As Spzel
        Public Property upZel As Upzel
        Public Property vynimkaVz As Vynimkavz
        Public Property vzNp As Vznp
        Public Property vzSpIpPvn As Vzspippvn
        Public Property vzUp As Vzup
        Public Property vzIp As Vzip
        Public Property vzPvn As Vzpvn
        Public Property vzGp As Vzgp
        Public Property vzRfs As Vzrfs
        Public Property gpZl As Gpzl
        Public Property rfsZl As Rfszl
        Public Property typZamestnanca As Typzamestnanca
        Public Property subeh As Subeh
        Public Property uuid As Uuid
        Public Property createdDate As Createddate
        Public Property createdBy As Createdby
        Public Property lastUpdated As Lastupdated
        Public Property lastUpdatedBy As Lastupdatedby
        Public Property obdobie As Obdobie
        Public Property typPrijmu As Typprijmu
        Public Property vzZecNp As Vzzecnp
        Public Property vzZecSp As Vzzecsp
        Public Property vzZecUp As Vzzecup
        Public Property vzZecIp As Vzzecip
        Public Property vzZecPvn As Vzzecpvn
        Public Property vzZecGp As Vzzecgp
        Public Property vzZecRfs As Vzzecrfs
        Public Property typRole As Typrole
        Public Property typRoleExt As Typroleext
        Public Property poSkonceni As Poskonceni
        Public Property pocDniStrajku As Pocdnistrajku
        Public Property pocetDniObdobia As Pocetdniobdobia
        Public Property vylucDobyOd As Vylucdobyod
        Public Property vylucDobyDo As Vylucdobydo
        Public Property vylucDobyTrva As Vylucdobytrva
        Public Property vpp As Vpp
        Public Property vzZecOsp As Vzzecosp
        Public Property ospZec As Ospzec
        Public Property icpv As Icpv2
        Public Property podporaSkrPrac As Podporaskrprac
        Public Property vzPodporaSkrPrac As Vzpodporaskrprac
        Public Property pocetHodin As Pocethodin
        Public Property rcName As Rcname
        Public Property nepravidelnyPrijem As Nepravidelnyprijem
        Public Property pravidelnyPrijem As Pravidelnyprijem
        Public Property neplatneSkoncenyPracPomer As Neplatneskoncenypracpomer
        Public Property obdobieStr As Obdobiestr
        Public Property typPrijmuOverriden As Typprijmuoverriden
        Public Property upZec As Upzec
        Public Property gpZec As Gpzec
        Public Property rfsZec As Rfszec
        Public Property npSubehHidden As Npsubehhidden
        Public Property actualNpNeplati As Actualnpneplati
        Public Property actualNpOprava As Actualnpoprava
        Public Property actualSpNeplati As Actualspneplati
        Public Property actualSpOprava As Actualspoprava
        Public Property actualIpNeplati As Actualipneplati
        Public Property actualIpOprava As Actualipoprava
        Public Property actualPvnNeplati As Actualpvnneplati
        Public Property actualPvnOprava As Actualpvnoprava
        Public Property actualUpNeplati As Actualupneplati
        Public Property actualUpOprava As Actualupoprava
        Public Property actualGpNeplati As Actualgpneplati
        Public Property actualGpOprava As Actualgpoprava
        Public Property actualRfsNeplati As Actualrfsneplati
        Public Property actualRfsOprava As Actualrfsoprava
        Public Property npOprava As Npoprava
        Public Property upNeplati As Upneplati
        Public Property gpOprava As Gpoprava
        Public Property upOprava As Upoprava
        Public Property gpNeplati As Gpneplati
        Public Property rfsOprava As Rfsoprava
        Public Property ipOprava As Ipoprava
        Public Property rfsNeplati As Rfsneplati
        Public Property pvnOprava As Pvnoprava
        Public Property spOprava As Spoprava
        Public Property dohoda As Dohoda
        Public Property spNeplati As Spneplati
        Public Property npNeplati As Npneplati
        Public Property pvnNeplati As Pvnneplati
        Public Property ipNeplati As Ipneplati
        Public Property vzZecOspView As Vzzecospview
        Public Property ospZecView As Ospzecview
        Public Property vylucDobyDoView As Vylucdobydoview
        Public Property vylucDobyOdView As Vylucdobyodview
        Public Property podporaSkrPracView As Podporaskrpracview
        Public Property vzPodporaSkrPracView As Vzpodporaskrpracview
        Public Property poradoveCisloView As Poradovecisloview
        Public Property rozsahSpView As Rozsahspview
        Public Property spippvnSubeh As Spippvnsubeh
        Public Property plati As Plati
        Public Property npSubeh As Npsubeh
        Public Property oprava As Oprava
        Public Property neplati As Neplati
        Public Property subehAno As Subehano
        Public Property subehNie As Subehnie
        Public Property rfsZelRound As Rfszelround
        Public Property rfsZel As Rfszel
        Public Property gpZelRound As Gpzelround
        Public Property key As Key1
    End Class
    ''' <summary>
    ''' Id3 is nested directly in SocPoist_B2B_API, not in Properties33, so outside code refers to
    ''' it as SocPoist_B2B_API.Id3.
    ''' </summary>
    Public Class Id3
        ''' <summary>
        ''' The brackets escape Type, a reserved Visual Basic keyword, so the property can still be
        ''' named type. Both strings take any text without checks, and an unset one stays Nothing.
        ''' </summary>
        Public Property [type] As String
        Public Property format As String
    End Class
    ''' <summary>
    ''' Same shape as Id3, with two independent strings. The two classes are still distinct types,
    ''' so one cannot be assigned where the other is expected even though their members match.
    ''' </summary>
    Public Class Ipneplatidb
        Public Property [type] As String
        Public Property format As String
    End Class
    ''' <summary>
    ''' Carries only a type string, with no format member, unlike Id3 and Pocetdeti. Ipzel, Npzec
    ''' and Npzel follow the same one-member shape.
    ''' </summary>
    Public Class Ipzec
        Public Property [type] As String
    End Class
    Public Class Ipzel
        Public Property [type] As String
    End Class
    Public Class Npzec
        Public Property [type] As String
    End Class
    Public Class Npzel
        Public Property [type] As String
    End Class
    ''' <summary>
    ''' Like Id3, holds a type string plus a format string, and nothing here requires either one to
    ''' be set.
    ''' </summary>
    Public Class Pocetdeti
        Public Property [type] As String
        Public Property format As String
    End Class
End Class
End Namespace
