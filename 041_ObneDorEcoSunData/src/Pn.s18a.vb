' s18a: Pn ("property names"): the member names 002's EditUkolovyListok (the wage-slip window) binds its editors and
' lookup columns by, as constants (another version's spelling of ColumnNames / C_ / Clm). Each is the member's own
' name, taken with NameOf so that it follows the member.

Partial Public Class tHS
    ''' <summary>
    ''' NameOf yields only the last identifier, so Cislo here is the plain string "Cislo", not
    ''' "tHS.Cislo". A binding that needs a path through a reference must join such names itself.
    ''' </summary>
    Public NotInheritable Class Pn
        Public Const Cislo As String = NameOf(tHS.Cislo)
        Public Const Nazov As String = NameOf(tHS.Nazov)
    End Class
End Class

Partial Public Class tOsoba
    ''' <summary>
    ''' Each Pn lives inside its own partial class, so tOsoba.Pn.Meno and tOsoba.Meno share a name
    ''' without clashing. Only one part of a class may declare a nested Pn.
    ''' </summary>
    Public NotInheritable Class Pn
        Public Const CeleMeno As String = NameOf(tOsoba.CeleMeno)
        Public Const Meno As String = NameOf(tOsoba.Meno)
        Public Const OSC As String = NameOf(tOsoba.OSC)
        Public Const Priezvisko As String = NameOf(tOsoba.Priezvisko)
    End Class
End Class

Partial Public Class tPamPracovnyPomer
    ''' <summary>
    ''' These are compile-time string constants, so they can be used in attributes and Select Case
    ''' labels, unlike values read at run time.
    ''' </summary>
    Public NotInheritable Class Pn
        Public Const Cislo As String = NameOf(tPamPracovnyPomer.Cislo)
        Public Const Zamestnanec As String = NameOf(tPamPracovnyPomer.Zamestnanec)
    End Class
End Class

Partial Public Class tPripad
    Public NotInheritable Class Pn
        Public Const Cislo As String = NameOf(tPripad.Cislo)
        Public Const Popis As String = NameOf(tPripad.Popis)
    End Class
End Class

Partial Public Class tSklad
    ''' <summary>
    ''' tSklad.Pn.Cislo and tHS.Pn.Cislo hold the same text. They differ only in which type the
    ''' compiler checks the name against.
    ''' </summary>
    Public NotInheritable Class Pn
        Public Const Cislo As String = NameOf(tSklad.Cislo)
    End Class
End Class

Partial Public Class tUkolovyListok
    ''' <summary>
    ''' If one of these members is removed, this class stops compiling, instead of leaving a binding
    ''' to a missing property that fails only at run time.
    ''' </summary>
    Public NotInheritable Class Pn
        Public Const CenaVelvorix As String = NameOf(tUkolovyListok.CenaVelvorix)
        Public Const MinutyVelvorix As String = NameOf(tUkolovyListok.MinutyVelvorix)
        Public Const MnozstvoVelvorix As String = NameOf(tUkolovyListok.MnozstvoVelvorix)
        Public Const PlanovanePoradie As String = NameOf(tUkolovyListok.PlanovanePoradie)
        Public Const PlanovanyDatum As String = NameOf(tUkolovyListok.PlanovanyDatum)
        Public Const PoznamkaVP As String = NameOf(tUkolovyListok.PoznamkaVP)
        Public Const TypZmeny As String = NameOf(tUkolovyListok.TypZmeny)
    End Class
End Class

Partial Public Class tVykonovaNorma
    Public NotInheritable Class Pn
        Public Const Operacia As String = NameOf(tVykonovaNorma.Operacia)
        Public Const PoradoveCislo As String = NameOf(tVykonovaNorma.PoradoveCislo)
    End Class
End Class

Partial Public Class tVyrobnaOperacia
    Public NotInheritable Class Pn
        Public Const Kod As String = NameOf(tVyrobnaOperacia.Kod)
        Public Const Nazov As String = NameOf(tVyrobnaOperacia.Nazov)
    End Class
End Class

Partial Public Class tVyrobnyPrikaz
    Public NotInheritable Class Pn
        Public Const Cislo As String = NameOf(tVyrobnyPrikaz.Cislo)
        Public Const Datum As String = NameOf(tVyrobnyPrikaz.Datum)
        Public Const Popis As String = NameOf(tVyrobnyPrikaz.Popis)
        Public Const Sklad As String = NameOf(tVyrobnyPrikaz.Sklad)
    End Class
End Class

Partial Public Class tKatalog
    ''' <summary>
    ''' Each Pn is NotInheritable and holds only constants, so it is used through its type name and
    ''' needs no instance.
    ''' </summary>
    Public NotInheritable Class Pn
        Public Const Cislo As String = NameOf(tKatalog.Cislo)
        Public Const Nazov As String = NameOf(tKatalog.Nazov)
    End Class
End Class
