' Holds plain data classes that together describe a nested structure, where each leaf node records
' a type string and, for some nodes, a format string. Object-like nodes such as Lightvyluceniedto
' pair their own type with a Properties class whose members name fields and point to those leaf
' nodes. No class here has behaviour.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties42
        ''' <summary>
        ''' Each member of a Properties class names one field and points to the node class that
        ''' holds that field's descriptor strings.
        ''' </summary>
        Property priezvisko As Priezvisko3
        Property period As Period1
    End Class

    Public Class Id8
        Property type As String
        Property format As String
    End Class

    Public Class Classname
        Property type As String
    End Class

    Public Class Typroly2
        Property type As String
    End Class

    Public Class Kodpobocky2
        Property type As String
    End Class

    Public Class Datumzaciatku1
        Property type As String
        Property format As String
    End Class

    Public Class Datumukoncenia1
        Property type As String
        Property format As String
    End Class

    Public Class Priznakzrusenia
        Property type As String
    End Class

    Public Class Dohoda1
        Property type As String
        Property format As String
    End Class

    Public Class Foid
        Property type As String
        Property format As String
    End Class

    Public Class Rodnecislo4
        Property type As String
    End Class

    Public Class Meno4
        Property type As String
    End Class

    Public Class Priezvisko3
        Property type As String
    End Class

    Public Class Period1
        Property type As String
    End Class

    ''' <summary>
    ''' The object's fields are reached through properties, so walking Lightvyluceniedto then
    ''' Properties43 then Id9 yields that field's type and format.
    ''' </summary>
    Public Class Lightvyluceniedto
        Property type As String
        Property properties As Properties43
    End Class

    Public Class Properties43

        Property id As Id9

        Property datumZaciatku As Datumzaciatku2

        Property datumUkoncenia As Datumukoncenia2

        Property dovodVylucenia As Dovodvylucenia
    End Class

    ''' <summary>
    ''' The only stored values in these classes are auto-properties with no checks, so any string,
    ''' including Nothing, is accepted.
    ''' </summary>
    Public Class Id9
        Property type As String
        Property format As String
    End Class
    Public Class Datumzaciatku2
        Property type As String
        Property format As String
    End Class
    Public Class Datumukoncenia2
        Property type As String
        Property format As String
    End Class

    Public Class Dovodvylucenia
        Property type As String
    End Class

    ''' <summary>
    ''' Registracnylistfodbdto follows the same type-plus-properties shape as Lightvyluceniedto.
    ''' </summary>
    Public Class Registracnylistfodbdto
        Property type As String
        Property properties As Properties44
    End Class

End Class
End Namespace
