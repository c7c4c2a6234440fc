' Nested classes of the partial SocPoist_B2B_API class are plain data holders with no methods or
' logic. Most carry a single String property named type, some add a String format, and Vpp carries
' ref instead. These names match the keywords JSON Schema uses to describe a property, so each
' shape can hold one such descriptor entry for the field its class is named after. Nothing here
' assigns or reads the properties, so every value stays Nothing until a caller or serializer sets
' it.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    ''' <summary>
    ''' In JSON Schema, format refines the base type; for example, a type of string with a format of
    ''' date-time marks the string as a timestamp. Pocetkaldni can hold both values.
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
    ''' Classes with only a type property, such as Pvnzec, have nowhere to keep a format value, so a
    ''' format given for one of these fields is not captured by this shape.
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
    ''' Createddate, Lastupdated and Obdobie have the same type-plus-format members but are separate
    ''' classes, so changing one does not change the others.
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
    ''' <summary>
    ''' Typrole and Typroleext have identical members but are distinct types, so a value of one
    ''' cannot be used where the other is expected without copying its two strings across.
    ''' </summary>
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
    ''' <summary>
    ''' Vylucdobyod and Vylucdobydo carry a format, while Vylucdobytrva further down has only a
    ''' type.
    ''' </summary>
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
    ''' Vpp is the one class with ref in place of type. In JSON Schema the keyword is spelled $ref,
    ''' which a Visual Basic identifier cannot contain, so the property name alone matches ref and
    ''' not $ref.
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
    ''' Npsubehhidden is the last type-plus-format shape here. Like the others, it leaves both
    ''' strings as Nothing until they are set.
    ''' </summary>
    Public Class Npsubehhidden
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Actualnpneplati
    End Class
End Class
End Namespace
