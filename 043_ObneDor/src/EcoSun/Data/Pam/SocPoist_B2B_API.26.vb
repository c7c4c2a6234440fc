' Classes that mirror a schema-style description of a record: each property of Properties38 holds
' a small object naming that field's type, and sometimes a format, rather than the field's value.
' These classes have only auto-properties, with no logic, shared state or required call order, so
' other code fills them in and reads them. Property names match the lowercase camel-case keys of
' the described fields, so a serializer that maps by name can fill them directly.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    ''' <summary>
    ''' There is one property per described field, and each holds a descriptor object. To read a
    ''' field's declared type or format, go through its descriptor, for example validFrom.type and
    ''' validFrom.format.
    ''' </summary>
    Public Class Properties38
        Public Property id As Id5
        Public Property rc As Rc
        Public Property validFrom As Validfrom
        Public Property validTo As Validto
        ''' <summary>
        ''' Both the property name and its class are bracketed because Type is a reserved word in
        ''' Visual Basic. Without the brackets neither declaration compiles.
        ''' </summary>
        Public Property [type] As [Type]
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
        ''' <summary>
        ''' Unlike the other descriptors, Childroles also carries an items descriptor, so its
        ''' entries are described by a reference string instead of by their own type.
        ''' </summary>
        Public Property childRoles As Childroles
        Public Property obecnyPolicajt As Obecnypolicajt
        Public Property icpv As Icpv3
        Public Property kurzarbeit As Kurzarbeit1
        Public Property pracovnyPomer As Pracovnypomer
        Public Property statnozamestnaneckyPomer As Statnozamestnaneckypomer
        Public Property inyVztah As Inyvztah
        Public Property kurzSavedDate As Kurzsaveddate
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
    ''' Id5, like the other classes with both type and format, can record a format next to the basic
    ''' type. Classes that declare only type have no property to hold a format.
    ''' </summary>
    Public Class Id5
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Rc
        Public Property [type] As String
    End Class

    Public Class Validfrom
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Validto
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class [Type]
        Public Property [type] As String
    End Class

    Public Class Typprijmu1
        Public Property [type] As String
    End Class

    Public Class Meno2
        Public Property [type] As String
    End Class

    Public Class Priezvisko2
        Public Property [type] As String
    End Class

    Public Class Ulica3
        Public Property [type] As String
    End Class

    Public Class Ulicacislo
        Public Property [type] As String
    End Class

    Public Class Obec2
        Public Property [type] As String
    End Class

    Public Class Psc3
        Public Property [type] As String
    End Class

    Public Class Typroly1
        Public Property [type] As String
    End Class

    Public Class Priznakukonceniadohody
        Public Property [type] As String
    End Class

    Public Class Idrolasuvis
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Rolaid
        Public Property [type] As String
        Public Property format As String
    End Class

    Public Class Childroles
        Public Property [type] As String
        Public Property items As Items19
    End Class

    ''' <summary>
    ''' ref keeps the reference to another description as plain text. Nothing in these classes
    ''' resolves it.
    ''' </summary>
    Public Class Items19
        Public Property ref As String
    End Class

    Public Class Obecnypolicajt
        Public Property [type] As String
    End Class

    Public Class Icpv3
        Public Property [type] As String
    End Class

    Public Class Kurzarbeit1
        Public Property [type] As String
    End Class

    Public Class Pracovnypomer
        Public Property [type] As String
    End Class

    Public Class Statnozamestnaneckypomer
        Public Property [type] As String
    End Class

    Public Class Inyvztah
        Public Property [type] As String
    End Class

    Public Class Kurzsaveddate
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Validfrombefore01072018
    End Class
End Class
End Namespace
