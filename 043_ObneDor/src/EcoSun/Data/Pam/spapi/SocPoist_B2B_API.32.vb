' Plain data holders nested inside SocPoist_B2B_API, with no methods or logic of their own.
' Properties48 groups eight named entries, each typed to its own class. The many small classes
' below it each describe one value through a type string and, for some, a format string. Nothing
' here checks or converts those strings, so whatever assigns them decides their content, and any
' property never assigned stays Nothing.
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties48
        ''' <summary>
        ''' Each of the eight properties has a distinct class, so entries are told apart by member
        ''' name and type rather than by any shared key, and code reading them must allow for any
        ''' one being Nothing.
        ''' </summary>
        Public Property ipNeplatiOdView As Ipneplatiodview
        Public Property dohoda As Dohoda2
        Public Property pvnVyskaVzView As Pvnvyskavzview
        Public Property pohlavieView As Pohlavieview
        Public Property typDochodkuView As Typdochodkuview
        Public Property rodinnyStavView As Rodinnystavview
        Public Property icpvDoplnene As Icpvdoplnene
        Public Property key As Key3
    End Class

    ''' <summary>
    ''' Id10 and every class after it share one shape: a type string, plus a format string only
    ''' where the class declares one, so a format can never be stored on the classes that lack that
    ''' property.
    ''' </summary>
    Public Class Id10
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' Classes with only type, like this one, offer no format member, so code that reads a format
    ''' has to pick the class by what it declares, not assume both strings exist.
    ''' </summary>
    Public Class Casspracovania
        Public Property type As String
    End Class

    Public Class Cislodavkyais
        Public Property type As String
    End Class

    Public Class Cislodokumentuais
        Public Property type As String
    End Class

    Public Class Cislodokumentuezu3
        Public Property type As String
    End Class

    ''' <summary>
    ''' Every class from here through Datumukonceniard declares both type and format, and both
    ''' default to Nothing until assigned.
    ''' </summary>
    Public Class Datumnarodeniadietata
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumprijatia
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumukonceniapodnikania
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumuplatneniazmeny
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumvystavenia
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumvznikupoistenia
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumvznikuprerusenia
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumzaciatkupodnikania
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumzanikupoistenia
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumzruseniaprihlasenia
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumzanikuprerusenia
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Dovodprerusenia1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumzaciatkumdrd
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumukonceniamdrd
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumzaciatkumd
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumukonceniamd
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumzaciatkurd
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datumukonceniard
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' The following run returns to the type-only shape.
    ''' </summary>
    Public Class Vykonpracevstate
        Public Property type As String
    End Class

    Public Class Identifikatorszco
        Public Property type As String
    End Class

    Public Class Identifikatorszco2
        Public Property type As String
    End Class

    ''' <summary>
    ''' Kodcinnosti and Pracovnypomer1 break the type-only run by also carrying format.
    ''' </summary>
    Public Class Kodcinnosti
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Pracovnypomer1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Ssnodosielatela
        Public Property type As String
    End Class

    Public Class Typfo
        Public Property type As String
    End Class

    Public Class Typidentifikatorafo
        Public Property type As String
    End Class

    ''' <summary>
    ''' Typfostat carries a format while its neighbours Typfo, Typidentifikatorafo and
    ''' Typidentifikatoraszco carry only type, so similar names do not imply the same shape.
    ''' </summary>
    Public Class Typfostat
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Typidentifikatoraszco
        Public Property type As String
    End Class

    Public Class Typidentifikatoraszco2
        Public Property type As String
    End Class

    Public Class Typrl
        Public Property type As String
    End Class

    Public Class Typzamestnanca1
        Public Property type As String
    End Class

    Public Class Vystavil
        Public Property type As String
    End Class

    ''' <summary>
    ''' Nazovbanky1, Cislouctu1 and Kodbanky1 each hold just a type string.
    ''' </summary>
    Public Class Nazovbanky1
        Public Property type As String
    End Class

    Public Class Cislouctu1
        Public Property type As String
    End Class

    Public Class Kodbanky1
        Public Property type As String
    End Class

    Public Class Okec
        Public Property type As String
    End Class

    Public Class Dpvyskavz
        Public Property type As String
    End Class

    ''' <summary>
    ''' Dpdatumvzniku and Dpdatumzaniku declare format, unlike Dpvyskavz just above, so of these
    ''' three only the last two can hold a format value.
    ''' </summary>
    Public Class Dpdatumvzniku
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Dpdatumzaniku
        Public Property type As String
        Public Property format As String
    End Class
End Class
End Namespace
