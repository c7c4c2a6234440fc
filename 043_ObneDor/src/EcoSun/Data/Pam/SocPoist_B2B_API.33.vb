' Declares a set of nested, data-only classes inside SocPoist_B2B_API. Each class exposes public
' String auto-properties and has no methods, so nothing here runs logic, shares state or needs any
' call order. Most classes carry a type string and many add a format string, while Pobocka3 and
' Items21 carry only a ref string. Stats1 is the one class that points at another: its items
' property holds an Items21 instance, which gives it a two-level shape. Fos declares no members at
' all, and every property starts as Nothing until it is assigned.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Uuid2
        ''' <summary>
        ''' Holds the type text exactly as assigned, with no validation or default, so an unassigned
        ''' instance reports Nothing here.
        ''' </summary>
        Public Property type As String
    End Class
    Partial Public Class Createddate2
        Public Property type As String
        ''' <summary>
        ''' Format sits beside type as a second free-form string. Classes such as Uuid2 and
        ''' Createdby2 have no format slot, so code that reads format must know which class it
        ''' holds.
        ''' </summary>
        Public Property format As String
    End Class
    Partial Public Class Createdby2
        Public Property type As String
    End Class
    Partial Public Class Lastupdated2
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Lastupdatedby2
        Public Property type As String
    End Class
    Partial Public Class Pobocka3
        ''' <summary>
        ''' Pobocka3 carries only this ref string, with neither type nor format, so it cannot be
        ''' handled like its type-bearing neighbours.
        ''' </summary>
        Public Property ref As String
    End Class
    Partial Public Class Predchadzajucepriezvisko
        Public Property type As String
    End Class
    Partial Public Class Typvdivddochodok
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Vdivdzaciatok
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Datumvznikdp
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Datumzanikdp
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Dovodzmenydp
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Datumvznikpv
        Public Property type As String
        Public Property format As String
    End Class

    Partial Public Class Stavspracovania1
        ''' <summary>
        ''' Stavspracovania1 and Stavakceptovania1 end their names in 1 but have the same type and
        ''' format shape as the unnumbered classes around them.
        ''' </summary>
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Casspracovaniajvp
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Datumvznikzanikdp
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Zecpomer
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Stavakceptovania1
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Vystaviltelcislo
        Public Property type As String
    End Class
    Partial Public Class Vystavilemail
        Public Property type As String
    End Class
    Partial Public Class Zam50ucast
        Public Property type As String
    End Class
    Partial Public Class Par7ods2
        Public Property type As String
    End Class
    Partial Public Class Obecpolicajt
        Public Property type As String
    End Class
    Partial Public Class Idstruktreg
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Cisloregistracieezu
        Public Property type As String
    End Class
    Partial Public Class Datumpredreg
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Typzamestnancaext
        Public Property type As String
    End Class
    Partial Public Class Wsrfo
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Wsrforetval
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Cudzinecfo
        Public Property type As String
    End Class
    Partial Public Class Emailfo
        Public Property type As String
    End Class
    Partial Public Class Telefonfo
        Public Property type As String
    End Class
    Partial Public Class Statnarodenia
        Public Property type As String
    End Class
    Partial Public Class Icpv4
        Public Property type As String
    End Class
    Partial Public Class Rcdietata
        Public Property type As String
    End Class
    Partial Public Class Menodietata
        Public Property type As String
    End Class
    Partial Public Class Priezviskodietata
        Public Property type As String
    End Class
    Partial Public Class Schema65
        Public Property type As String
    End Class
    Partial Public Class Datumoznuplatnoop
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Datumoznukoncuplatnoop
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Miestovykonuprace
        Public Property type As String
    End Class
    Partial Public Class Druhvykonavanejprace
        Public Property type As String
    End Class
    Partial Public Class Rozsahpracovnehocasu
        Public Property type As String
    End Class
    Partial Public Class Zam50ucastint
        ''' <summary>
        ''' Zam50ucastint pairs type with format, while Zam50ucast has type only. The two are
        ''' separate classes, and this code does not link them.
        ''' </summary>
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Par7ods2int
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Obecpolicajtint
        Public Property type As String
        Public Property format As String
    End Class
    Partial Public Class Cudzinecfoint
        Public Property type As String
        Public Property format As String
    End Class

    Partial Public Class Stats1
        Public Property type As String
        ''' <summary>
        ''' Items refers to an Items21 object rather than holding a string. It stays Nothing until
        ''' set, so reading items.ref on a fresh Stats1 throws a NullReferenceException.
        ''' </summary>
        Public Property items As Items21
    End Class


    Partial Public Class Items21
        ''' <summary>
        ''' Items21 holds only this ref string and is reached through the items property of Stats1.
        ''' </summary>
        Public Property ref As String
    End Class


    Partial Public Class Fos
    End Class
End Class
End Namespace
