' Declares, inside SocPoistService, a nest of plain data classes made only of auto-implemented
' properties, with no methods, validation or shared state. Responsedata is the root record: a flat
' set of Integer counts and amounts, String and Date fields, and references to Pobocka,
' Riadokprilohymvlist, Stat, Calculator and Key1. Pobocka holds a Pjcpobocka and an Enumeration,
' and Pjcpobocka holds a Key, so the deeper types are reached only through those reference
' properties. Because the class is Partial, other declarations of SocPoistService can add members
' to it.
Partial Public Class SocPoistService

    Partial Public Class mesacnyvykazDetail
        Partial Public Class Responsedata
            ''' <summary>
            ''' Every Integer property starts at 0 when unset, so a zero cannot be told apart from a
            ''' value never filled in. Nothing in these classes computes or checks totals such as
            ''' poistneSpolu against the counts.
            ''' </summary>
            Public Property pocetZamRfs As Integer
            Public Property rfsZamestnavatel As Integer
            Public Property pocetZamOsp As Integer
            Public Property ospZamestnanec As Integer
            Public Property pocetZamPsp As Integer
            Public Property pspZamestnavatel As Integer
            Public Property poistneSpolu As Integer
            Public Property pocetZamNemocenske As Integer
            Public Property pocetDniNemocenske As Integer
            Public Property pocetPripadovNemocenske As Integer
            Public Property davkyNemocenske As Integer
            Public Property pocetZamOsetrovne As Integer
            Public Property pocetDniOsetrovne As Integer
            Public Property pocetPripadovOsetrovne As Integer
            Public Property davkyOsetrovne As Integer
            Public Property pocetZamMaterske As Integer
            Public Property pocetDniMaterske As Integer
            Public Property pocetPripadovMaterske As Integer
            Public Property davkyMaterske As Integer
            Public Property pocetZamVyrovnavaciaDavka As Integer
            Public Property pocetDniVyrovnavaciaDavka As Integer
            Public Property pocetPripadovVyrovnavaciaDavka As Integer
            Public Property davkyVyrovnavaciaDavka As Integer
            Public Property davkyNpSpolu As Integer
            Public Property rozdiel As Integer
            Public Property uuid As String
            ''' <summary>
            ''' Date properties default to Date.MinValue (midnight, 1 January of year 1) rather than
            ''' Nothing, so code reading createdDate, lastUpdated or the other dates must treat that
            ''' value as unset.
            ''' </summary>
            Public Property createdDate As Date
            Public Property createdBy As String
            Public Property lastUpdated As Date
            Public Property lastUpdatedBy As String
            ''' <summary>
            ''' Reference properties such as pobocka, stats and calculator stay Nothing until
            ''' assigned, so a chain like pobocka.pjcPobocka.key needs a null check at each step.
            ''' </summary>
            Public Property pobocka As Pobocka
            Public Property zipKod As String
            Public Property riadokPrilohyMvList As Riadokprilohymvlist
            Public Property datumPrijatiaSp As Date
            Public Property denVyplaty As Date
            Public Property foMeno As String
            Public Property foPriezvisko As String
            Public Property foTel As String
            Public Property foMail As String
            Public Property schema As String
            Public Property casAkceptovania As Date
            Public Property datumAkceptovania As Date
            Public Property knrType As Integer
            Public Property verifyRegisterDate As Date
            ''' <summary>
            ''' registerCheckErrors is Nothing, not an empty array, when unset, so check it before
            ''' reading Length or looping.
            ''' </summary>
            Public Property registerCheckErrors As String()
            Public Property verifyRegisterNumErrors As Integer
            Public Property verifyRegisterNumErrorsPrimary As Integer
            Public Property stats As Stat
            Public Property upZamestnanec As Integer
            Public Property gpZamestnanec As Integer
            Public Property rfsZamestnanec As Integer
            Public Property typIdentifikatoraView As String
            Public Property ospZamestnanecView As Integer
            Public Property pspZamestnavatelView As Integer
            ''' <summary>
            ''' This kodPobocky and Pobocka.kodPobocky are separate properties, and neither class
            ''' copies one into the other.
            ''' </summary>
            Public Property kodPobocky As String
            Public Property calculator As Calculator
            Public Property obdobieView As String
            Public Property cisloUctuAKod As String
            Public Property key As Key1
        End Class

        ''' <summary>
        ''' The pobocka-prefixed strings sit beside a Pjcpobocka with similarly named fields such as
        ''' obec and ulica. The two sets are stored independently and never copied between.
        ''' </summary>
        Public Class Pobocka
            Public Property kodPobocky As String
            Public Property pjcPobocka As Pjcpobocka
            Public Property enumerations As Enumeration
            Public Property pobockaPscObec As String
            Public Property pobockaKod3 As String
            Public Property pobockaOrCislo As String
            Public Property pobockaUlica As String
            Public Property pobockaKod2 As String
            Public Property pobockaNazov As String
            Public Property pobockaObec As String
            Public Property pobockaSupCislo As String
        End Class

        Public Class Pjcpobocka
            Public Property id As Integer
            Public Property kod2 As String
            Public Property kod3 As String
            Public Property nazov As String
            Public Property nazovUn As String
            Public Property obec As String
            Public Property orCislo As String
            Public Property psc As String
            Public Property supCislo As String
            Public Property ucetVub As String
            Public Property ucetSp As String
            Public Property idVoj As String
            Public Property xmlAdresar As String
            Public Property ulica As String
            Public Property nadradenaOrgZlozka As String
            Public Property orgZlozkaSet As String
            Public Property key As Key
        End Class

        ''' <summary>
        ''' Key, Enumeration, Calculator and Key1 are distinct types that declare no members, so an
        ''' instance holds no data and only whether the reference is Nothing can be observed.
        ''' </summary>
        Public Class Key

        End Class

        Public Class Enumeration

        End Class

        Public Class Calculator

        End Class

        Public Class Key1

        End Class


    End Class

End Class
