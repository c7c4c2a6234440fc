' Declares a set of nested data classes inside the partial class SocPoist_B2B_API. Each class
' holds only one or two public string auto-properties and has no methods, validation or shared
' state. Most classes carry a single type string, several pair type with format, and Mv carries a
' ref string instead. Every property starts as Nothing, so an instance can be created empty and
' filled later by whatever code assigns its properties. No class refers to another, so no order of
' construction or calls is needed.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Rodnecislo5
        ''' <summary>
        ''' Rodnecislo5 is declared Partial, so other declarations of the same class may add
        ''' members; this declaration gives it only type.
        ''' </summary>
        Public Property type As String
    End Class

    ''' <summary>
    ''' Like most classes here, Rozsahsp1 is a distinct type even though its shape matches its
    ''' neighbours, so instances are not interchangeable with them without conversion.
    ''' </summary>
    Public Class Rozsahsp1
        Public Property type As String
    End Class

    Public Class Spzec1
        Public Property type As String
    End Class

    Public Class Spzel1
        Public Property type As String
    End Class

    Public Class Upzel1
        Public Property type As String
    End Class

    Public Class Vynimkavz1
        Public Property type As String
    End Class

    Public Class Vznp1
        Public Property type As String
    End Class

    Public Class Vzspippvn1
        Public Property type As String
    End Class

    Public Class Vzup1
        Public Property type As String
    End Class

    Public Class Vzip1
        Public Property type As String
    End Class

    Public Class Vzpvn1
        Public Property type As String
    End Class

    Public Class Vzgp1
        Public Property type As String
    End Class

    Public Class Vzrfs1
        Public Property type As String
    End Class

    Public Class Gpzl1
        Public Property type As String
    End Class

    Public Class Rfszl1
        Public Property type As String
    End Class

    ''' <summary>
    ''' The numeric suffix is part of the class name and carries no behaviour in this code.
    ''' </summary>
    Public Class Typzamestnanca2
        Public Property type As String
    End Class

    Public Class Subeh1
        Public Property type As String
    End Class

    ''' <summary>
    ''' Uuid4 stores its value as a string, and nothing here checks its contents or length.
    ''' </summary>
    Public Class Uuid4
        Public Property type As String
    End Class

    Public Class Createddate4
        Public Property type As String
        ''' <summary>
        ''' Createddate4 adds format beside type, and either property may stay Nothing, so readers
        ''' of one must not assume the other is set.
        ''' </summary>
        Public Property format As String
    End Class

    Public Class Createdby4
        Public Property type As String
    End Class

    Public Class Lastupdated4
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Lastupdatedby4
        Public Property type As String
    End Class

    Public Class Vzzecnp1
        Public Property type As String
    End Class

    Public Class Vzzecsp1
        Public Property type As String
    End Class

    Public Class Vzzecup1
        Public Property type As String
    End Class

    Public Class Vzzecip1
        Public Property type As String
    End Class

    Public Class Vzzecpvn1
        Public Property type As String
    End Class

    Public Class Vzzecgp1
        Public Property type As String
    End Class

    Public Class Vzzecrfs1
        Public Property type As String
    End Class

    Public Class Typrole1
        ''' <summary>
        ''' Typrole1 and Typroleext1 have identical two-string shapes but remain separate types, so
        ''' one cannot be passed where the other is expected.
        ''' </summary>
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Typroleext1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pocetdniobdobia1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Vylucdobyod1
        Public Property type As String
        Public Property format As String
    End Class
    Public Class Vylucdobydo1
        Public Property type As String
        Public Property format As String
    End Class
    Public Class Vylucdobytrva1
        Public Property type As String
    End Class
    Public Class Mv
        ''' <summary>
        ''' Mv breaks the pattern of its neighbours by exposing ref and no type, so code that reads
        ''' type across these records finds no such property here.
        ''' </summary>
        Public Property ref As String
    End Class
    Public Class Vzzecosp1
        Public Property type As String
    End Class

    Public Class Ospzec1
        Public Property type As String
    End Class

    Public Class Icpv5
        Public Property type As String
    End Class

    Public Class Podporaskrprac1
        Public Property type As String
    End Class
    Public Class Vzpodporaskrprac1
        Public Property type As String
    End Class
    Public Class Pocethodin1
        Public Property type As String
    End Class
    Public Class Rcname1
        Public Property type As String
    End Class
    Public Class Upzec1
        Public Property type As String
    End Class
    Public Class Gpzec1
        Public Property type As String
    End Class
    Public Class Rfszec1
        Public Property type As String
    End Class
    Public Class Npsubehhidden1
        ''' <summary>
        ''' Npsubehhidden1 pairs type with format, and both are unchecked strings.
        ''' </summary>
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Actualnpneplati1
        ''' <summary>
        ''' The Actual… classes from here onward come in pairs with the same single-property shape,
        ''' yet each pair member is a separate type.
        ''' </summary>
        Public Property type As String
    End Class

    Public Class Actualnpoprava1
        Public Property type As String
    End Class

    Public Class Actualspneplati1
        Public Property type As String
    End Class

    Public Class Actualspoprava1
        Public Property type As String
    End Class

    Public Class Actualipneplati1
        Public Property type As String
    End Class

    Public Class Actualipoprava1
        Public Property type As String
    End Class
    Public Class Actualpvnneplati1
        Public Property type As String
    End Class
    Public Class Actualpvnoprava1
        Public Property type As String
    End Class
    Public Class Actualupneplati1
        Public Property type As String
    End Class
    Public Class Actualupoprava1
        Public Property type As String
    End Class

    Public Class Actualgpneplati1
        Public Property type As String
    End Class

    Public Class Actualgpoprava1
        Public Property type As String
    End Class

    Public Class Actualrfsneplati1
        Public Property type As String
    End Class

    Public Class Actualrfsoprava1
        Public Property type As String
    End Class

    Public Class Npoprava1
        Public Property type As String
    End Class

    Public Class Upneplati1
        ''' <summary>
        ''' Upneplati1 is the last class in this file that declares a property; the empty partial
        ''' Gpoprava1 after it gets any members it has from other declarations.
        ''' </summary>
        Public Property type As String
    End Class

    Partial Public Class Gpoprava1
    End Class

End Class
End Namespace
