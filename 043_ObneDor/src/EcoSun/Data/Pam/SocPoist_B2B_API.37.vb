' Declares data-holder types nested inside the partial class SocPoist_B2B_API, with no behaviour
' of their own. Properties46 groups read-write properties, each typed by its own class rather than
' a primitive, so a single instance carries one object per entry. The small classes at the end
' each expose a String named type, and two of them add a String named format. Nothing here fills,
' links or checks these values, so whoever builds the objects must set every entry.
Imports System.Xml.Serialization
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates

Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties46


        ''' <summary>
        ''' Every one of the seventy-six properties in Properties46 is auto-implemented and starts
        ''' as Nothing, so a freshly constructed instance has all entries empty. Code reading it
        ''' must handle Nothing for any entry that was never assigned.
        ''' </summary>
        Public Property obdobie As Obdobie3
        Public Property pocetZamNp As Pocetzamnp1
        Public Property npZamestnanec As Npzamestnanec1
        Public Property npZamestnavatel As Npzamestnavatel1
        Public Property pocetZamSp As Pocetzamsp1
        Public Property spZamestnanec As Spzamestnanec1
        Public Property spZamestnavatel As Spzamestnavatel1
        Public Property pocetZamIp As Pocetzamip1
        Public Property ipZamestnanec As Ipzamestnanec1
        Public Property ipZamestnavatel As Ipzamestnavatel1
        Public Property pocetZamPvn As Pocetzampvn1
        Public Property pvnZamestnanec As Pvnzamestnanec1
        Public Property pvnZamestnavatel As Pvnzamestnavatel1


        Public Property pocetZamUp As Pocetzamup1
        Public Property upZamestnavatel As Upzamestnavatel1
        Public Property pocetZamGp As Pocetzamgp1
        Public Property gpZamestnavatel As Gpzamestnavatel1
        Public Property pocetZamRfs As Pocetzamrfs1
        Public Property rfsZamestnavatel As Rfszamestnavatel1
        Public Property pocetZamOsp As Pocetzamosp1
        Public Property ospZamestnanec As Ospzamestnanec1
        Public Property pocetZamPsp As Pocetzampsp1
        Public Property pspZamestnavatel As Pspzamestnavatel1
        ''' <summary>
        ''' No entry is derived from another. This one is stored exactly as assigned and is not
        ''' computed from any property above it, so keeping it consistent with them is the job of
        ''' whoever fills the object.
        ''' </summary>
        Public Property poistneSpolu As Poistnespolu1
        Public Property pocetZamNemocenske As Pocetzamnemocenske1
        Public Property pocetDniNemocenske As Pocetdninemocenske1
        Public Property pocetPripadovNemocenske As Pocetpripadovnemocenske1
        Public Property davkyNemocenske As Davkynemocenske1
        Public Property pocetZamOsetrovne As Pocetzamosetrovne1
        Public Property pocetDniOsetrovne As Pocetdniosetrovne1
        Public Property pocetPripadovOsetrovne As Pocetpripadovosetrovne1
        Public Property davkyOsetrovne As Davkyosetrovne1
        Public Property pocetZamMaterske As Pocetzammaterske1
        Public Property pocetDniMaterske As Pocetdnimaterske1
        Public Property pocetPripadovMaterske As Pocetpripadovmaterske1
        Public Property davkyMaterske As Davkymaterske1
        Public Property pocetZamVyrovnavaciaDavka As Pocetzamvyrovnavaciadavka1
        Public Property pocetDniVyrovnavaciaDavka As Pocetdnivyrovnavaciadavka1
        Public Property pocetPripadovVyrovnavaciaDavka As Pocetpripadovvyrovnavaciadavka1
        Public Property davkyVyrovnavaciaDavka As Davkyvyrovnavaciadavka1
        Public Property davkyNpSpolu As Davkynpspolu1
        Public Property rozdiel As Rozdiel1
        ''' <summary>
        ''' These entries behave like the rest: the class neither generates them on construction nor
        ''' updates them when other properties change.
        ''' </summary>
        Public Property uuid As Uuid3
        Public Property createdDate As Createddate3
        Public Property createdBy As Createdby3
        Public Property lastUpdated As Lastupdated3
        Public Property lastUpdatedBy As Lastupdatedby3
        Public Property pobocka As Pobocka4
        Public Property zipKod As Zipkod1
        Public Property riadokPrilohyMvList As Riadokprilohymvlist
        Public Property datumPrijatiaSp As Datumprijatiasp1
        Public Property denVyplaty As Denvyplaty1
        Public Property foMeno As Fomeno1
        Public Property foPriezvisko As Fopriezvisko1
        Public Property foTel As Fotel1
        Public Property foMail As Fomail1

        ''' <summary>
        ''' Properties from here on act the same as those above, and their order has no effect on
        ''' access. Because Properties46 is declared Partial, other declarations of the same class
        ''' may add further members.
        ''' </summary>
        Public Property schema As Schema66
        Public Property casAkceptovania As Casakceptovania
        Public Property datumAkceptovania As Datumakceptovania
        Public Property knrType As Knrtype
        Public Property verifyRegisterDate As Verifyregisterdate
        Public Property registerCheckErrors As Registercheckerrors
        Public Property verifyRegisterNumErrors As Verifyregisternumerrors1
        Public Property verifyRegisterNumErrorsPrimary As Verifyregisternumerrorsprimary
        Public Property stats As Stats2
        Public Property upZamestnanec As Upzamestnanec1
        Public Property gpZamestnanec As Gpzamestnanec1
        Public Property rfsZamestnanec As Rfszamestnanec1
        Public Property typIdentifikatoraView As Typidentifikatoraview1
        Public Property ospZamestnanecView As Ospzamestnanecview1
        Public Property pspZamestnavatelView As Pspzamestnavatelview1
        Public Property kodPobocky As Kodpobocky4
        Public Property calculator As Calculator1
        Public Property obdobieView As Obdobieview1
        Public Property cisloUctuAKod As Cislouctuakod2
        Public Property key As Key4


    End Class
    ''' <summary>
    ''' Id11 and Datumvyplnenia1 are the only classes in this group with a second String, format,
    ''' held alongside type. Both strings default to Nothing, and nothing enforces that format is
    ''' set whenever type is.
    ''' </summary>
    Public Class Id11
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' Each single-member class from here down holds one String, type, with no constructor, default
    ''' or validation. Any value is accepted, including Nothing or an empty string.
    ''' </summary>
    Public Class Cislodokumentuezu4
        Public Property type As String
    End Class

    Public Class Datumvyplnenia1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Typdoc1
        Public Property type As String
    End Class

    Public Class Mail1
        Public Property type As String
    End Class

    Public Class Fax1
        Public Property type As String
    End Class

    Public Class Nazovzamestnavatela1
        Public Property type As String
    End Class

    Public Class Nazovzamestnavatelaun1
        Public Property type As String
    End Class

    Public Class Ssn2
        Public Property type As String
    End Class

    Public Class Telefon2
        Public Property type As String
    End Class

    Public Class Typvykazu2
        Public Property type As String
    End Class

    Public Class Formularvyplnil1
        Public Property type As String
    End Class

    Public Class Psc4
        Public Property type As String
    End Class

    Public Class Orientacnecislo2
        Public Property type As String
    End Class

    Public Class Obec3
        Public Property type As String
    End Class

    Public Class Ulica4
        Public Property type As String
    End Class

    Public Class Supisnecislo1
        Public Property type As String
    End Class

    Public Class Stat1
        Public Property type As String
    End Class

    Public Class Nazovbanky2
        Public Property type As String
    End Class

    ''' <summary>
    ''' Like its neighbours, Kodbanky2 stands alone: no code ties its value to Nazovbanky2 or to any
    ''' other class in this group.
    ''' </summary>
    Public Class Kodbanky2
        Public Property type As String
    End Class


End Class
End Namespace
