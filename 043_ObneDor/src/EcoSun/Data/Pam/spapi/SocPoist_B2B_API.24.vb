' Declares data-only nested types inside the partial SocPoist_B2B_API class, with no methods or
' logic of their own. Properties38 groups one property per named field, and each property is typed
' by its own dedicated class, so every field is held and assigned as a separate object. The
' descriptor classes that follow hold only a type string, and some add a format string, so callers
' fill and read those plain strings themselves. Because SocPoist_B2B_API is partial, its other
' declarations in this namespace merge with this one into a single class at compile time.
Namespace EcoSun.Data.Pam.spapi

    Partial Public Class SocPoist_B2B_API

        Partial Public Class Properties38
            ''' <summary>
            ''' None of these auto-implemented properties has an initializer, so each holds its
            ''' type's default value until a caller assigns it, and code reading a Properties38
            ''' instance has to check every property it uses.
            ''' </summary>
            Public Property pocetZamIp As Pocetzamip

            Public Property ipZamestnanec As Ipzamestnanec

            Public Property ipZamestnavatel As Ipzamestnavatel

            Public Property pocetZamPvn As Pocetzampvn

            Public Property pvnZamestnanec As Pvnzamestnanec

            Public Property pvnZamestnavatel As Pvnzamestnavatel

            Public Property pocetZamUp As Pocetzamup

            Public Property upZamestnavatel As Upzamestnavatel

            Public Property pocetZamGp As Pocetzamgp

            Public Property gpZamestnavatel As Gpzamestnavatel

            Public Property pocetZamRfs As Pocetzamrfs

            Public Property rfsZamestnavatel As Rfszamestnavatel

            Public Property ospZamestnanec As Ospzamestnanec

            Public Property pocetZamOsp As Pocetzamosp

            Public Property pocetZamPsp As Pocetzampsp

            Public Property pspZamestnavatel As Pspzamestnavatel

            ''' <summary>
            ''' poistneSpolu is an ordinary stored property like its neighbours; nothing in this
            ''' class computes it from the other amounts, so any total has to be set by the caller.
            ''' </summary>
            Public Property poistneSpolu As Poistnespolu

            Public Property pocetZamNemocenske As Pocetzamnemocenske

            Public Property pocetDniNemocenske As Pocetdninemocenske

            Public Property pocetPripadovNemocenske As Pocetpripadovnemocenske

            Public Property davkyNemocenske As Davkynemocenske

            Public Property pocetZamOsetrovne As Pocetzamosetrovne

            Public Property pocetDniOsetrovne As Pocetdniosetrovne

            Public Property pocetPripadovOsetrovne As Pocetpripadovosetrovne

            Public Property davkyOsetrovne As Davkyosetrovne

            Public Property pocetZamMaterske As Pocetzammaterske

            Public Property pocetDniMaterske As Pocetdnimaterske

            Public Property pocetPripadovMaterske As Pocetpripadovmaterske

            Public Property davkyMaterske As Davkymaterske

            Public Property pocetZamVyrovnavaciaDavka As Pocetzamvyrovnavaciadavka

            Public Property pocetDniVyrovnavaciaDavka As Pocetdnivyrovnavaciadavka

            Public Property pocetPripadovVyrovnavaciaDavka As Pocetpripadovvyrovnavaciadavka

            Public Property davkyVyrovnavaciaDavka As Davkyvyrovnavaciadavka

            ''' <summary>
            ''' davkyNpSpolu and rozdiel are also plain stored values with no link to the fields
            ''' above them, so changing one amount here never updates them.
            ''' </summary>
            Public Property davkyNpSpolu As Davkynpspolu

            Public Property rozdiel As Rozdiel

            ''' <summary>
            ''' From here on, property names and type names differ by a numeric suffix (uuid and
            ''' Uuid1, pobocka and Pobocka2), so a rename has to update the property and its type
            ''' separately.
            ''' </summary>
            Public Property uuid As Uuid1

            Public Property createdDate As Createddate1

            Public Property createdBy As Createdby1

            Public Property lastUpdated As Lastupdated1

            Public Property lastUpdatedBy As Lastupdatedby1

            Public Property pobocka As Pobocka2

            Public Property zipKod As Zipkod

            Public Property cisloVykazu As Cislovykazu

            Public Property riadokPrilohyVppList As Riadokprilohyvpplist

            Public Property datumPrijatiaSp As Datumprijatiasp

            Public Property denVyplaty As Denvyplaty

            Public Property foMeno As Fomeno

            Public Property foPriezvisko As Fopriezvisko

            Public Property foTel As Fotel

            Public Property foMail As Fomail

            ''' <summary>
            ''' schema and stats are declared as ordinary members beside the data fields, and
            ''' nothing in the class sets them apart from the others.
            ''' </summary>
            Public Property schema As Schema54

            Public Property stats As Stats

            Public Property upZamestnanec As Upzamestnanec

            Public Property gpZamestnanec As Gpzamestnanec

            Public Property rfsZamestnanec As Rfszamestnanec

            Public Property typIdentifikatoraView As Typidentifikatoraview

            Public Property ospZamestnanecView As Ospzamestnanecview

            Public Property pspZamestnavatelView As Pspzamestnavatelview

            Public Property kodPobocky As Kodpobocky1

            Public Property calculator As Calculator

            Public Property obdobieView As Obdobieview

            Public Property cisloUctuAKod As Cislouctuakod

            ''' <summary>
            ''' key is declared last, but nothing in this class depends on the order in which
            ''' properties are declared.
            ''' </summary>
            Public Property key As Key2
        End Class

        ''' <summary>
        ''' Id4 is one of the descriptors that carry both type and format; both are unrestricted
        ''' strings, and nothing here requires format to be set when type is.
        ''' </summary>
        Public Class Id4
            Public Property type As String

            Public Property format As String
        End Class

        ''' <summary>
        ''' Single-member descriptors such as this one carry only type, so a format cannot be
        ''' recorded on them at all, rather than being left empty.
        ''' </summary>
        Public Class Cislodokumentuezu2
            Public Property type As String
        End Class

        Public Class Datumvyplnenia
            Public Property type As String

            Public Property format As String
        End Class

        Public Class Typdoc
            Public Property type As String
        End Class

        Public Class Mail
            Public Property type As String
        End Class

        Public Class Fax
            Public Property type As String
        End Class

        Public Class Nazovzamestnavatela
            Public Property type As String
        End Class

        Public Class Nazovzamestnavatelaun
            Public Property type As String
        End Class

        Public Class Ssn1
            Public Property type As String
        End Class

        Public Class Telefon1
            Public Property type As String
        End Class

        Public Class Typvykazu1
            Public Property type As String
        End Class

        Public Class Formularvyplnil
            Public Property type As String
        End Class

        Public Class Psc2
            Public Property type As String
        End Class

        Public Class Orientacnecislo1
            Public Property type As String
        End Class

        Public Class Obec1
            Public Property type As String
        End Class

        Public Class Ulica2
            Public Property type As String
        End Class

        Public Class Supisnecislo
            Public Property type As String
        End Class

        Public Class Stat
            Public Property type As String
        End Class

        Public Class Nazovbanky
            Public Property type As String
        End Class

        Public Class Kodbanky
            Public Property type As String
        End Class

        Public Class Cislouctu
            Public Property type As String
        End Class

        Public Class Typidentifikatora
            Public Property type As String
        End Class

        Public Class Identifikator
            Public Property type As String
        End Class

        ''' <summary>
        ''' Obdobie1 adds format alongside type, unlike the address and bank descriptors just above
        ''' it, which carry only type.
        ''' </summary>
        Public Class Obdobie1
            Public Property type As String

            Public Property format As String
        End Class

        ''' <summary>
        ''' Pocetzamnp carries a format, while Npzamestnanec and Npzamestnavatel below it do not, so
        ''' code that reads format must handle descriptors that lack that member.
        ''' </summary>
        Public Class Pocetzamnp
            Public Property type As String

            Public Property format As String
        End Class

        Public Class Npzamestnanec
            Public Property type As String
        End Class

        ''' <summary>
        ''' Npzamestnavatel ends the nested types; like every other descriptor here, it has only
        ''' settable properties and no constructor, so a new instance starts with type set to
        ''' Nothing.
        ''' </summary>
        Public Class Npzamestnavatel
            Public Property type As String
        End Class

    End Class

End Namespace
