' Declares a flat set of data-only classes nested inside SocPoist_B2B_API, each holding one or two
' public String auto-properties and no logic. Most hold a single type string, eight also carry a
' format string, and Mv instead holds a ref string. No class validates, converts or links its
' values, so the code that fills them decides what the strings contain, and any property never
' assigned stays Nothing. Because SocPoist_B2B_API, Rodnecislo5 and Gpoprava1 are marked Partial,
' the compiler merges these declarations with any others of the same name in this namespace.
Namespace EcoSun.Data.Pam.spapi
    Partial Public Class SocPoist_B2B_API
        Partial Public Class Rodnecislo5
            ''' <summary>
            ''' Rodnecislo5 is Partial, so this type property joins the members of any other
            ''' Rodnecislo5 declaration, and a second property named type in one of those would fail
            ''' to compile.
            ''' </summary>
            Public Property type As String
        End Class
        ''' <summary>
        ''' Rozsahsp1 and the single-property classes after it share the same shape, yet each is a
        ''' distinct type, so a value of one cannot be assigned to a variable of another without
        ''' copying the string across.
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
        Public Class Typzamestnanca2
            Public Property type As String
        End Class
        Public Class Subeh1
            Public Property type As String
        End Class
        Public Class Uuid4
            Public Property type As String
        End Class
        Public Class Createddate4
            ''' <summary>
            ''' In Createddate4 and the other classes that carry both type and format, the two
            ''' strings are independent, so either can be Nothing while the other is set.
            ''' </summary>
            Public Property type As String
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
            Public Property type As String
            ''' <summary>
            ''' Typrole1 and Typroleext1 have the same two members yet remain separate types with no
            ''' shared base class beyond Object.
            ''' </summary>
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
        ''' <summary>
        ''' Vylucdobytrva1 carries only type, unlike Vylucdobyod1 and Vylucdobydo1 just above, which
        ''' also carry format.
        ''' </summary>
        Public Class Vylucdobytrva1
            Public Property type As String
        End Class
        ''' <summary>
        ''' Mv is the only class here without a type property, so code that reads type from these
        ''' classes in general cannot treat Mv the same way.
        ''' </summary>
        Public Class Mv
            ''' <summary>
            ''' ref is an ordinary identifier in Visual Basic, so it needs no square brackets as a
            ''' property name.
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
        ''' <summary>
        ''' Npsubehhidden1 is the last class in this block to carry format, and every class after it
        ''' holds only type.
        ''' </summary>
        Public Class Npsubehhidden1
            Public Property type As String
            Public Property format As String
        End Class
        ''' <summary>
        ''' The Actual classes from here on come in neplati and oprava pairs sharing a prefix, and
        ''' each member of a pair is its own type even though both hold the same single string.
        ''' </summary>
        Public Class Actualnpneplati1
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
        ''' <summary>
        ''' Upneplati1 is the last class here with a member, because Gpoprava1 below has an empty
        ''' body in this block and contributes only its name and Partial modifier.
        ''' </summary>
        Public Class Upneplati1
            Public Property type As String
        End Class
        Partial Public Class Gpoprava1
        End Class
    End Class
End Namespace
