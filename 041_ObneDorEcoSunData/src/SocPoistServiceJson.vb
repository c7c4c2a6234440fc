' Groups plain property-only classes into a nested tree for one detail record. Responsedata holds
' whole-number counts and amounts, text identifiers and dates, and refers to a Pobocka, which
' refers to a Pjcpobocka. No methods are present, so nothing here enforces ranges, call order or
' consistency between fields; each property is set on its own. Integer and Date properties start
' at 0 and the Date default, and object-typed ones start at Nothing, so an unset field looks the
' same as a real zero or an empty date.
Partial Public Class SocPoistService

    Partial Public Class vykazpoistnehoaprispevkovDetail

        Partial Public Class Responsedata

            ''' <summary>
            ''' The Integer amounts and counts hold only whole numbers between about minus and plus
            ''' 2.1 billion, so a fractional value cannot be stored in any of them.
            ''' </summary>
            Public Property npZamestnavatel As Integer

            Public Property pocetZamSp As Integer

            Public Property spZamestnanec As Integer

            Public Property spZamestnavatel As Integer

            Public Property pocetZamIp As Integer

            Public Property ipZamestnanec As Integer

            Public Property ipZamestnavatel As Integer

            Public Property pocetZamPvn As Integer

            Public Property pvnZamestnanec As Integer

            Public Property pvnZamestnavatel As Integer

            Public Property pocetZamUp As Integer

            Public Property upZamestnavatel As Integer

            Public Property pocetZamGp As Integer

            Public Property gpZamestnavatel As Integer

            Public Property pocetZamRfs As Integer

            Public Property rfsZamestnavatel As Integer

            Public Property ospZamestnanec As Integer

            Public Property pocetZamOsp As Integer

            Public Property pocetZamPsp As Integer

            Public Property pspZamestnavatel As Integer

            ''' <summary>
            ''' poistneSpolu is stored like any other field rather than computed. Nothing in this
            ''' class checks that it matches the sum of the individual contribution fields.
            ''' </summary>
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

            ''' <summary>
            ''' rozdiel is also a stored value that is never derived from the other totals here.
            ''' </summary>
            Public Property rozdiel As Integer

            Public Property uuid As String

            ''' <summary>
            ''' Date is a value type, so createdDate, lastUpdated, datumPrijatiaSp and denVyplaty
            ''' read as the Date default (1 January of year 1) when nothing was assigned, never as
            ''' Nothing.
            ''' </summary>
            Public Property createdDate As Date

            Public Property createdBy As String

            Public Property lastUpdated As Date

            Public Property lastUpdatedBy As String

            ''' <summary>
            ''' Defaults to Nothing, so code that reads through pobocka, for example
            ''' pobocka.pjcPobocka.nazov, must check each step for Nothing.
            ''' </summary>
            Public Property pobocka As Pobocka

            Public Property zipKod As String

            Public Property cisloVykazu As String

            Public Property riadokPrilohyVppList As Riadokprilohyvpplist

            Public Property datumPrijatiaSp As Date

            Public Property denVyplaty As Date

            Public Property foMeno As String

            Public Property foPriezvisko As String

            Public Property foTel As String

            Public Property foMail As String

            Public Property schema As String

            Public Property stats As Stat

            Public Property upZamestnanec As Integer

            Public Property gpZamestnanec As Integer

            Public Property rfsZamestnanec As Integer

            Public Property typIdentifikatoraView As String

            ''' <summary>
            ''' The View properties are separate fields from ospZamestnanec and pspZamestnavatel,
            ''' and nothing here keeps their values in step.
            ''' </summary>
            Public Property ospZamestnanecView As Integer

            Public Property pspZamestnavatelView As Integer

            ''' <summary>
            ''' Stored independently of pobocka.kodPobocky; the two can differ.
            ''' </summary>
            Public Property kodPobocky As String

            Public Property calculator As Calculator

            Public Property obdobieView As String

            Public Property cisloUctuAKod As String

            ''' <summary>
            ''' Typed as Key1, a different class from the Key used by Pjcpobocka, so the two cannot
            ''' be assigned to each other.
            ''' </summary>
            Public Property key As Key1

        End Class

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
        ''' Key, Enumeration, Calculator and Key1 declare no members in this part, so an instance
        ''' carries no data beyond its existence.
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
