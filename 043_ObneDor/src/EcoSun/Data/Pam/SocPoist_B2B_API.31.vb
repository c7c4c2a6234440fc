' Declares plain data classes nested inside a partial class, with no methods, constructors or
' checks. Properties44 groups eight references, each under a property name, to types declared in
' other parts of the partial class. Every other class here holds a type string, and about half
' also hold a format string. No code in this file reads or writes these values, so every property
' stays Nothing until something outside assigns it.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API


    Partial Public Class Properties44


        ''' <summary>
        ''' Visual Basic ignores case, so the property ipNeplatiOdView and its type Ipneplatiodview
        ''' share one identifier. The As clause still resolves to the type, but a rename must keep
        ''' both sides apart.
        ''' </summary>
        Public Property ipNeplatiOdView As Ipneplatiodview
        Public Property dohoda As Dohoda2
        Public Property pvnVyskaVzView As Pvnvyskavzview
        Public Property pohlavieView As Pohlavieview
        Public Property typDochodkuView As Typdochodkuview
        Public Property rodinnyStavView As Rodinnystavview
        Public Property icpvDoplnene As Icpvdoplnene
        ''' <summary>
        ''' Key3 and the other seven property types are declared outside this file, so changing one
        ''' of them changes the shape of Properties44.
        ''' </summary>
        Public Property key As Key3

    End Class


    ''' <summary>
    ''' Id10 pairs a type string with a format string. Neither is checked, so Nothing, an empty
    ''' string or any other text is accepted as it stands.
    ''' </summary>
    Public Class Id10
        Public Property type As String

        Public Property format As String

    End Class

    ''' <summary>
    ''' Casspracovania is one of the classes with only a type string and no format. Code that
    ''' expects a format on every class here would find no member to read.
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

    ''' <summary>
    ''' Cislodokumentuezu3 has exactly the same single member as Cislodokumentuais, yet the two are
    ''' distinct types. Neither converts to the other.
    ''' </summary>
    Public Class Cislodokumentuezu3
        Public Property type As String

    End Class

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

    ''' <summary>
    ''' Dovodprerusenia1 carries a format string like the date-named classes around it. Its name
    ''' alone does not show how that format is meant to be used.
    ''' </summary>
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

    Public Class Vykonpracevstate
        Public Property type As String

    End Class

    Public Class Identifikatorszco
        Public Property type As String

    End Class

    ''' <summary>
    ''' Identifikatorszco2 has the same shape as Identifikatorszco, but an instance of one cannot be
    ''' assigned where the other is expected.
    ''' </summary>
    Public Class Identifikatorszco2
        Public Property type As String

    End Class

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
    ''' Typfostat is one of the few Typ-named classes that holds a format string in addition to its
    ''' type string.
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

    ''' <summary>
    ''' Dpvyskavz holds only a type string, unlike Dpdatumvzniku and Dpdatumzaniku after it, which
    ''' also hold a format.
    ''' </summary>
    Public Class Dpvyskavz
        Public Property type As String

    End Class

    Public Class Dpdatumvzniku
        Public Property type As String

        Public Property format As String

    End Class

    ''' <summary>
    ''' Dpdatumzaniku is the last class nested in SocPoist_B2B_API in this file. Any new descriptor
    ''' class should go before the End Class that follows.
    ''' </summary>
    Public Class Dpdatumzaniku
        Public Property type As String

        Public Property format As String

    End Class

End Class
End Namespace
