' Declares, nested inside the partial SocPoist_B2B_API class, a set of small shape classes whose
' members are only read-write auto-implemented String properties. Most hold a single property
' named type, some add a format property, and Vpp holds ref instead. None has methods,
' constructors or checks, so every property stays Nothing until something assigns it. Nothing in
' the code links the classes to one another or requires any order of use.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.RoleUrady
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.DataImportExport
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API
    ''' <summary>
    ''' Pocetkaldni pairs format with type. The same two-property shape recurs in Poradovecislo,
    ''' Createddate, Lastupdated, Obdobie, Typrole, Typroleext, Pocdnistrajku, Pocetdniobdobia,
    ''' Vylucdobyod, Vylucdobydo and Npsubehhidden. Every other class in the file with a type
    ''' property has type alone, so code that reads format must not expect it on those.
    ''' </summary>
    Public Class Pocetkaldni
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Poradovecislo
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' From here on, most classes carry only type. Each is a separate class with an identical
    ''' shape, so an instance of one cannot be passed where another is expected, even though their
    ''' members match.
    ''' </summary>
    Public Class Pvnzec
        Public Property type As String
    End Class

    Public Class Pvnzel
        Public Property type As String
    End Class

    Public Class Rodnecislo2
        Public Property type As String
    End Class

    Public Class Rozsahsp
        Public Property type As String
    End Class

    Public Class Spzec
        Public Property type As String
    End Class

    Public Class Spzel
        Public Property type As String
    End Class

    Public Class Upzel
        Public Property type As String
    End Class

    Public Class Vynimkavz
        Public Property type As String
    End Class

    Public Class Vznp
        Public Property type As String
    End Class

    Public Class Vzspippvn
        Public Property type As String
    End Class

    Public Class Vzup
        Public Property type As String
    End Class

    Public Class Vzip
        Public Property type As String
    End Class

    Public Class Vzpvn
        Public Property type As String
    End Class

    Public Class Vzgp
        Public Property type As String
    End Class

    Public Class Vzrfs
        Public Property type As String
    End Class

    Public Class Gpzl
        Public Property type As String
    End Class

    Public Class Rfszl
        Public Property type As String
    End Class

    Public Class Typzamestnanca
        Public Property type As String
    End Class

    Public Class Subeh
        Public Property type As String
    End Class

    Public Class Uuid
        Public Property type As String
    End Class

    ''' <summary>
    ''' Createddate and Lastupdated each pair format with type, while Createdby and Lastupdatedby
    ''' hold type alone.
    ''' </summary>
    Public Class Createddate
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Createdby
        Public Property type As String
    End Class

    Public Class Lastupdated
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Lastupdatedby
        Public Property type As String
    End Class

    Public Class Obdobie
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Typprijmu
        Public Property type As String
    End Class

    Public Class Vzzecnp
        Public Property type As String
    End Class

    Public Class Vzzecsp
        Public Property type As String
    End Class

    Public Class Vzzecup
        Public Property type As String
    End Class

    Public Class Vzzecip
        Public Property type As String
    End Class

    Public Class Vzzecpvn
        Public Property type As String
    End Class

    Public Class Vzzecgp
        Public Property type As String
    End Class

    Public Class Vzzecrfs
        Public Property type As String
    End Class

    Public Class Typrole
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Typroleext
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Poskonceni
        Public Property type As String
    End Class

    Public Class Pocdnistrajku
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetdniobdobia
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Vylucdobyod
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Vylucdobydo
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Vylucdobytrva
        Public Property type As String
    End Class

    ''' <summary>
    ''' Vpp is the only class here with ref instead of type. Code that walks these objects and reads
    ''' type gets nothing from it and has to read ref instead.
    ''' </summary>
    Public Class Vpp
        Public Property ref As String
    End Class

    Public Class Vzzecosp
        Public Property type As String
    End Class

    Public Class Ospzec
        Public Property type As String
    End Class

    Public Class Icpv2
        Public Property type As String
    End Class

    Public Class Podporaskrprac
        Public Property type As String
    End Class

    Public Class Vzpodporaskrprac
        Public Property type As String
    End Class

    Public Class Pocethodin
        Public Property type As String
    End Class

    Public Class Rcname
        Public Property type As String
    End Class

    Public Class Nepravidelnyprijem
        Public Property type As String
    End Class

    Public Class Pravidelnyprijem
        Public Property type As String
    End Class

    Public Class Neplatneskoncenypracpomer
        Public Property type As String
    End Class

    Public Class Obdobiestr
        Public Property type As String
    End Class

    Public Class Typprijmuoverriden
        Public Property type As String
    End Class

    Public Class Upzec
        Public Property type As String
    End Class

    Public Class Gpzec
        Public Property type As String
    End Class

    Public Class Rfszec
        Public Property type As String
    End Class

    ''' <summary>
    ''' Npsubehhidden is the last class in the file carrying both type and format. As elsewhere, the
    ''' two strings are independent: setting one leaves the other Nothing.
    ''' </summary>
    Public Class Npsubehhidden
        Public Property type As String
        Public Property format As String
    End Class

    Partial Public Class Actualnpneplati
    End Class

End Class
End Namespace
