' Declares a set of small data holders, nested inside SocPoist_B2B_API, that carry only plain
' string properties named type, format or ref. Most classes carry type, and many also carry
' format. One class carries only ref, and one has no members. No class holds logic, checks its
' values or calls another, so outside code fills and reads them, and any property left unset stays
' Nothing. Because each class and its container are Partial, these members join any other Partial
' declaration of the same class when compiled.
Imports System.Xml.Serialization
Imports System.Net.Security
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Pam.SocPoist_B2B_API

Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Pocetzamsp
        ''' <summary>
        ''' The brackets escape the reserved word Type so it can be used as a property name.
        ''' Reflection still sees the member as type, so with no attribute here XmlSerializer names
        ''' its element type.
        ''' </summary>
        Public Property [type] As String
        ''' <summary>
        ''' format is stored as given. Nothing in the class parses or validates it, so any text, an
        ''' empty string or Nothing is kept as is.
        ''' </summary>
        Public Property format As String
    End Class
    Partial Public Class Spzamestnanec
        ''' <summary>
        ''' Classes like this one carry type but no format. Code that handles both shapes through a
        ''' common path must not expect a format member on them.
        ''' </summary>
        Public Property [type] As String
    End Class
    Partial Public Class Spzamestnavatel
        Public Property [type] As String
    End Class
    Partial Public Class Pocetzamip
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Ipzamestnanec
        Public Property [type] As String
    End Class

    Partial Public Class Ipzamestnavatel
        Public Property [type] As String
    End Class

    Partial Public Class Pocetzampvn
        ''' <summary>
        ''' This class repeats the type-plus-format pair. Every class in the group is separate and
        ''' shares no base type, so a change to the pair must be made in each class.
        ''' </summary>
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Pvnzamestnanec
        Public Property [type] As String
    End Class

    Partial Public Class Pvnzamestnavatel
        Public Property [type] As String
    End Class

    Partial Public Class Pocetzamup
        Public Property [type] As String
        Public Property format As String
    End Class
    Partial Public Class Upzamestnavatel
        Public Property [type] As String
    End Class

    Partial Public Class Pocetzamgp
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Gpzamestnavatel
        Public Property [type] As String
    End Class

    Partial Public Class Pocetzamrfs
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Rfszamestnavatel
        Public Property [type] As String
    End Class
    Partial Public Class Ospzamestnanec
        Public Property [type] As String
    End Class

    Partial Public Class Pocetzamosp
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Pocetzampsp
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Pspzamestnavatel
        Public Property [type] As String
    End Class

    Partial Public Class Poistnespolu
        ''' <summary>
        ''' Poistnespolu has the type-only shape, even though its neighbours with larger names pair
        ''' type with format.
        ''' </summary>
        Public Property [type] As String
    End Class

    Partial Public Class Pocetzamnemocenske
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Pocetdninemocenske
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Pocetpripadovnemocenske
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Davkynemocenske
        Public Property [type] As String
        Public Property format As String
    End Class


    Partial Public Class Pocetzamosetrovne
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Pocetdniosetrovne
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Pocetpripadovosetrovne
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Davkyosetrovne
        Public Property [type] As String
        Public Property format As String
    End Class
    Partial Public Class Pocetzammaterske
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Pocetdnimaterske
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Pocetpripadovmaterske
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Davkymaterske
        Public Property [type] As String
        Public Property format As String
    End Class
    Partial Public Class Pocetzamvyrovnavaciadavka
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Pocetdnivyrovnavaciadavka
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Pocetpripadovvyrovnavaciadavka
        Public Property [type] As String
        Public Property format As String
    End Class

    Partial Public Class Davkyvyrovnavaciadavka
        Public Property [type] As String
        Public Property format As String
    End Class
    Partial Public Class Davkynpspolu
        ''' <summary>
        ''' Davkynpspolu and Rozdiel keep the type-plus-format pair, so both strings stay
        ''' independently settable with no rule linking them.
        ''' </summary>
        Public Property [type] As String
        Public Property format As String
    End Class
    Partial Public Class Rozdiel
        Public Property [type] As String
        Public Property format As String
    End Class
    Partial Public Class Uuid1
        ''' <summary>
        ''' Uuid1 and Lastupdatedby1 carry type alone, while Createddate1 and Lastupdated1 in
        ''' between add format.
        ''' </summary>
        Public Property [type] As String
    End Class
    Partial Public Class Createddate1
        ''' <summary>
        ''' The format here is a free string like the others. Nothing ties its value to type or
        ''' checks that the two agree.
        ''' </summary>
        Public Property [type] As String
        Public Property format As String

    End Class
    Partial Public Class Createdby1
        Public Property [type] As String
    End Class
    Partial Public Class Lastupdated1
        Public Property [type] As String
        Public Property format As String
    End Class
    Partial Public Class Lastupdatedby1
        Public Property [type] As String
    End Class

    Partial Public Class Pobocka2
        ''' <summary>
        ''' Pobocka2 is the only class shown that holds ref instead of type. Generic code that reads
        ''' type from every class gets no such member here.
        ''' </summary>
        Public Property ref As String
    End Class
    Partial Public Class Zipkod
        ''' <summary>
        ''' Zipkod keeps the type-only shape, and its value defaults to Nothing until it is
        ''' assigned.
        ''' </summary>
        Public Property [type] As String
    End Class
    Partial Public Class Cislovykazu
    End Class

End Class
End Namespace
