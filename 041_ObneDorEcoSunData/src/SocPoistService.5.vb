' ++ Deserialization classes ++
' *** -= Sprava o dokumentoch =- ***
Partial Public Class SocPoistService

    Partial Class uploadDokumentMvVpp

        Partial Class Info

            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String

        End Class
    End Class

    ' *** -= Predpisy =- ***

    Public Class vykazpoistnehoaprispevkov
        ''' <summary>
        ''' Rootobject wraps one response: the payload in responseData plus the status block in
        ''' info. Because each group nests its own Rootobject, Info and Responsedata, the repeated
        ''' names do not clash, and callers must qualify them, e.g. mesacnyvykaz.Rootobject.
        ''' </summary>
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class

        Public Class Info
            ''' <summary>
            ''' A property the deserializer never sets keeps its type's default: 0 for Integer,
            ''' Nothing for String. So an absent statusKod reads as 0, not as a missing value.
            ''' </summary>
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class

        Public Class Responsedata
            ''' <summary>
            ''' This has the same members as mesacnyvykaz.Responsedata, but the two are distinct
            ''' types and cannot be assigned to each other without copying.
            ''' </summary>
            Public Property cislo_dokumentu_ezu As String
            Public Property stav_akceptovania As Integer
            Public Property stav_spracovania As Integer
            Public Property vstup As Integer
            Public Property typ As String
            ''' <summary>
            ''' Date properties left unset hold Date.MinValue, so check for that before comparing or
            ''' showing these dates.
            ''' </summary>
            Public Property datum_prijatia_ezu As Date
            Public Property datum_akceptovania As Date
        End Class
    End Class

    Public Class regzamestnanecov
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class

        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class


        Public Class Responsedata
            ''' <summary>
            ''' period is kept as a String, so this class neither parses nor checks it. The three
            ''' counters default to 0 when unset.
            ''' </summary>
            Public Property period As String
            Public Property numberPP As Integer
            Public Property numberNP As Integer
            Public Property numberD As Integer
        End Class
    End Class

    Public Class mesacnyvykaz
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class

        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class

        Public Class Responsedata
            Public Property cislo_dokumentu_ezu As String
            Public Property stav_akceptovania As Integer
            Public Property stav_spracovania As Integer
            Public Property vstup As Integer
            Public Property typ As String
            Public Property datum_prijatia_ezu As Date
            Public Property datum_akceptovania As Date
        End Class
    End Class

    Public Class icpvrczoznam
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class

        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class

        ''' <summary>
        ''' responseData is typed as a single record, not a collection, so one Rootobject carries at
        ''' most one role entry.
        ''' </summary>
        Public Class Responsedata
            Public Property id As Integer
            Public Property typ_roly As String
            Public Property datum_ukoncenia As Date
            Public Property datum_zaciatku As Date
            Public Property icz_rola_suvis As String
            ''' <summary>
            ''' kurzarbeit defaults to False when unset, so a missing flag looks the same as an
            ''' explicit false.
            ''' </summary>
            Public Property kurzarbeit As Boolean
            Public Property rodne_cislo As String
            Public Property icpv As String
        End Class
    End Class

    Public Class icpvObdobiezoznam
        ''' <summary>
        ''' The members match icpvrczoznam exactly, yet these are separate nested types; code
        ''' handling both must treat them separately or map between them.
        ''' </summary>
        Public Class Rootobject

            Public Property responseData As Responsedata
            Public Property info As Info

        End Class
        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class

        Public Class Responsedata
            Public Property id As Integer
            Public Property typ_roly As String
            Public Property datum_ukoncenia As Date
            Public Property datum_zaciatku As Date
            Public Property icz_rola_suvis As String
            Public Property kurzarbeit As Boolean
            Public Property rodne_cislo As String
            Public Property icpv As String
        End Class
    End Class

    Partial Public Class chybyRegistracie
        ''' <summary>
        ''' The unqualified Responsedata and Info are resolved from the innermost enclosing class
        ''' outward, so they bind to types nested in chybyRegistracie before any declared directly
        ''' in SocPoistService.
        ''' </summary>
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class
    End Class

End Class
