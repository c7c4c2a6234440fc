' Groups plain property classes that model several response shapes, each in its own nested class.
' In every group, a Rootobject pairs that group's Responsedata with an Info block holding two
' Integer and two String fields. The classes hold no logic or shared state, so the calling code
' fills and reads every property. The Partial modifiers allow other declarations to add members to
' SocPoistService, icpvRc and icpvRc.Responsedata.
Partial Public Class SocPoistService
    Public Class uploadDokumentRlfo
        ''' <summary>
        ''' Responsedata and Info here resolve to this group's own nested classes, not to the
        ''' same-named classes in the other groups.
        ''' </summary>
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class

        ''' <summary>
        ''' requestData is the only class here that no Rootobject refers to, and it carries a single
        ''' String, utg.
        ''' </summary>
        Public Class requestData
            Public Property utg As String
        End Class

        Public Class Responsedata
            Public Property chyby As String
            Public Property varovania As String
            ''' <summary>
            ''' pocetChyb and imported are value types, so a value that was never set reads as 0 and
            ''' False, not Nothing.
            ''' </summary>
            Public Property pocetChyb As Integer
            Public Property imported As Boolean
            Public Property cisloDokumentuEzu As String
        End Class

        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class
    End Class
    Public Class regZamestnavatel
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
            Public Property icpIcz As String
            Public Property ico As String
            Public Property nazov As String
            Public Property pobocka As String
            Public Property class_name As String
            Public Property typ_roly As String
            ''' <summary>
            ''' DateTime is a non-nullable value type, so a missing date reads as DateTime.MinValue;
            ''' code that checks for an absent end date must test for that value rather than
            ''' Nothing.
            ''' </summary>
            Public Property datum_ukoncenia As DateTime
            Public Property dovod_automat_ukonc As String
            Public Property text As String
            Public Property forma_zamestnavatela As String
            Public Property forma_zamestnavatela_txt As String
            Public Property datum_zaciatku As DateTime
            ''' <summary>
            ''' These String properties sit beside the DateTime ones, but nothing here keeps the two
            ''' forms in step, so whoever fills them must set each one separately.
            ''' </summary>
            Public Property formattedDatumZaciatku As String
            Public Property datum_ukonceniaStr As String
            Public Property formattedDatumUkoncenia As String
        End Class
    End Class
    Public Class regZamestnanec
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
        ''' Each of the three counts defaults to 0 when not set, which is the same value as a real
        ''' zero.
        ''' </summary>
        Public Class Responsedata
            Public Property period As String
            Public Property numberPP As Integer
            Public Property numberNP As Integer
            Public Property numberD As Integer
        End Class
    End Class

    Public Class reglistfo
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
            ''' <summary>
            ''' cas_prijatia_ezu and the two Integer state fields default to DateTime.MinValue and 0
            ''' when not set.
            ''' </summary>
            Public Property cas_prijatia_ezu As DateTime
            Public Property stav_akceptovania As Integer
            Public Property stav_spracovania As Integer
            Public Property user_prijatia_ezu As String
            Public Property owner As String
        End Class
    End Class

    Partial Public Class icpvRc
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class
        ''' <summary>
        ''' This Info has the same shape as the other groups' Info classes, but it is a separate
        ''' type and cannot be assigned to them without copying the fields.
        ''' </summary>
        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class

        Partial Public Class Responsedata
            Public Property id As Integer
            Public Property typ_roly As String
            ''' <summary>
            ''' Both dates default to DateTime.MinValue and kurzarbeit to False when not set.
            ''' </summary>
            Public Property datum_ukoncenia As DateTime
            Public Property datum_zaciatku As DateTime
            Public Property icz_rola_suvis As String
            Public Property kurzarbeit As Boolean
            Public Property rodne_cislo As String
        End Class
    End Class

End Class
