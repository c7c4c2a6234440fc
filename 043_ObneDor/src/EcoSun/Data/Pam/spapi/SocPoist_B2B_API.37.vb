' Declares, inside the partial class SocPoist_B2B_API, nested classes that only carry data and
' have no methods or constructors. Properties50 groups many auto-implemented properties, each
' typed as its own class. The smaller classes after it hold a type string, and two of them also
' hold a format string. Every value is therefore set and read from outside these classes. Option
' Strict Off lets this file use late binding and implicit narrowing conversions, and Option
' Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization.Formatters.Binary
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Dal
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Data.Pam.spapi


Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties50
        ''' <summary>
        ''' No property in Properties50 has an initializer, so a new instance holds Nothing in each
        ''' one until a caller assigns it, and code reading them must handle that. The setters
        ''' accept whatever object they are given without checking it. Because the class is Partial,
        ''' other parts of it may declare more members, and any property added here must not reuse a
        ''' name already declared in any part.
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
        ''' uuid, createdDate, createdBy, lastUpdated and lastUpdatedBy are typed like the other
        ''' properties, so they are objects of their own classes rather than plain strings or dates.
        ''' Assigning a raw value to them is not a drop-in change.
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
        Public Property schema As Schema56
        Public Property casAkceptovania As Casakceptovania
        Public Property datumAkceptovania As Datumakceptovania
        Public Property knrType As Knrtype
        Public Property verifyRegisterDate As Verifyregisterdate
        Public Property registerCheckErrors As Registercheckerrors
        Public Property verifyRegisterNumErrors As Verifyregisternumerrors1
        Public Property verifyRegisterNumErrorsPrimary As Verifyregisternumerrorsprimary
        Public Property stats As Stats2
        ''' <summary>
        ''' upZamestnanec, gpZamestnanec and rfsZamestnanec are declared well after their
        ''' upZamestnavatel, gpZamestnavatel and rfsZamestnavatel counterparts. In this class
        ''' declaration order has no effect, because nothing here depends on it.
        ''' </summary>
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
    ''' Id11 and Datumvyplnenia1 are the only classes below that have both type and format. Every
    ''' other class from Cislodokumentuezu4 to Kodbanky2 has only type.
    ''' </summary>
    Public Class Id11
        ''' <summary>
        ''' Both strings are plain auto-properties with no validation, so any text, an empty string
        ''' or Nothing is stored as given.
        ''' </summary>
        Public Property type As String
        Public Property format As String
    End Class
    ''' <summary>
    ''' Classes with the same shape, such as Cislodokumentuezu4, Mail1 and Fax1, are still unrelated
    ''' types. Assigning an instance of one to a property typed as another fails to compile, even
    ''' with Option Strict Off. Each property of Properties50 therefore needs an object of exactly
    ''' its declared class.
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
    ''' <summary>
    ''' Nazovbanky2 and Kodbanky2 are the same as the other single-property classes except for their
    ''' names. Code that must tell them apart has to test the class type, because their contents
    ''' look identical.
    ''' </summary>
    Public Class Nazovbanky2
        Public Property type As String
    End Class
    Public Class Kodbanky2
        Public Property type As String
    End Class
End Class
End Namespace
