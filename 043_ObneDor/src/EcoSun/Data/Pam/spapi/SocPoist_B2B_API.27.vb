' Nested data classes that mirror a schema: Properties42 holds one node per named field, and each
' node records that field's declared type as a string. Some nodes, such as those for id, validFrom
' and kurzSavedDate, add a format string, and the childRoles node adds an items node. The classes
' carry no logic, and any auto-property left unassigned stays Nothing. To read a field's declared
' type, follow Properties42 to that field's node, read its type, then read format or items where
' the node has them.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    ''' <summary>
    ''' Each property holds the descriptor node for one field, not the field's value, so a consumer
    ''' reads meno.type to learn what meno is declared as. Every property starts as Nothing until
    ''' assigned, so callers must check for Nothing before dereferencing.
    ''' </summary>
    Public Class Properties42

        Public Property id As Id5

        Public Property rc As Rc

        Public Property validFrom As Validfrom

        Public Property validTo As Validto

        Public Property type As Type

        Public Property typPrijmu As Typprijmu1

        Public Property meno As Meno2

        Public Property priezvisko As Priezvisko2

        Public Property ulica As Ulica3

        Public Property ulicaCislo As Ulicacislo

        Public Property obec As Obec2

        Public Property psc As Psc3

        Public Property typRoly As Typroly1

        Public Property priznakUkonceniaDohody As Priznakukonceniadohody

        Public Property idRolaSuvis As Idrolasuvis

        Public Property rolaId As Rolaid

        Public Property childRoles As Childroles

        Public Property obecnyPolicajt As Obecnypolicajt

        Public Property icpv As Icpv3

        Public Property kurzarbeit As Kurzarbeit1

        Public Property pracovnyPomer As Pracovnypomer

        Public Property statnozamestnaneckyPomer As Statnozamestnaneckypomer

        Public Property inyVztah As Inyvztah

        Public Property kurzSavedDate As Kurzsaveddate

        ''' <summary>
        ''' This property's class is a partial class with no members in this part, so here it
        ''' exposes neither a type nor a format string.
        ''' </summary>
        Public Property validFromBefore01072018 As Validfrombefore01072018

        Public Property obecnyPolicajtView As Obecnypolicajtview

        Public Property isKurzarbeitTrue As Iskurzarbeittrue

        Public Property formattedValidFrom As Formattedvalidfrom

        Public Property formattedKurzSavedDate As Formattedkurzsaveddate

        Public Property formattedValidTo As Formattedvalidto

        Public Property adresa As Adresa

        Public Property icpvObmedzene As Icpvobmedzene

        Public Property kurzarbeitView As Kurzarbeitview

        Public Property zmenitRolu As Zmenitrolu

    End Class

    ''' <summary>
    ''' Pairs type with format. The same two-string shape repeats in Validfrom, Validto,
    ''' Idrolasuvis, Rolaid and Kurzsaveddate, while the other node classes here carry type alone.
    ''' </summary>
    Public Class Id5

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Rc

        Public Property type As String

    End Class

    Public Class Validfrom

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Validto

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Type

        Public Property type As String

    End Class

    Public Class Typprijmu1

        Public Property type As String

    End Class

    Public Class Meno2

        Public Property type As String

    End Class

    Public Class Priezvisko2

        Public Property type As String

    End Class

    Public Class Ulica3

        Public Property type As String

    End Class

    Public Class Ulicacislo

        Public Property type As String

    End Class

    Public Class Obec2

        Public Property type As String

    End Class

    Public Class Psc3

        Public Property type As String

    End Class

    Public Class Typroly1

        Public Property type As String

    End Class

    Public Class Priznakukonceniadohody

        Public Property type As String

    End Class

    Public Class Idrolasuvis

        Public Property type As String

        Public Property format As String

    End Class

    Public Class Rolaid

        Public Property type As String

        Public Property format As String

    End Class

    ''' <summary>
    ''' This is the only node class here that nests another: items leads to an Items19 whose sole
    ''' content is the ref string. A consumer therefore needs two Nothing checks, on items and then
    ''' on ref, before using it.
    ''' </summary>
    Public Class Childroles

        Public Property type As String

        Public Property items As Items19

    End Class

    Public Class Items19

        ''' <summary>
        ''' Holds ref as plain text; nothing in these classes resolves it to another class or node.
        ''' </summary>
        Public Property ref As String

    End Class

    Public Class Obecnypolicajt

        Public Property type As String

    End Class

    Public Class Icpv3

        Public Property type As String

    End Class

    Public Class Kurzarbeit1

        Public Property type As String

    End Class

    Public Class Pracovnypomer

        Public Property type As String

    End Class

    Public Class Statnozamestnaneckypomer

        Public Property type As String

    End Class

    Public Class Inyvztah
        Public Property type As String

    End Class

    Public Class Kurzsaveddate

        Public Property type As String

        Public Property format As String

    End Class

    Partial Public Class Validfrombefore01072018


    End Class

End Class
End Namespace
