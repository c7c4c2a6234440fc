' Defines plain data shapes that a JSON reply is deserialized into: Rootobject wraps the payload
' in responseData next to an info object, and Responsedata holds a flat set of scalar fields. The
' types carry no logic, so whatever reads the reply fills them by property name.
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Net.Http.Json
Imports System.Text.Json.Serialization

Partial Public Class SocPoistService


    Partial Public Class mesacnyvykazDetail


        ''' <summary>
        ''' Top-level shape of the reply; a key absent from the JSON leaves its property Nothing.
        ''' </summary>
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class


        Partial Public Class Responsedata
            ''' <summary>
            ''' No JsonPropertyName attributes are applied, so each property binds by its own name,
            ''' and renaming one changes which key it reads.
            ''' </summary>
            Public Property id As Integer
            Public Property cisloDokumentuEzu As String
            ''' <summary>
            ''' A Date target needs date text the serializer can parse; otherwise deserialization
            ''' fails rather than leaving a default.
            ''' </summary>
            Public Property datumVyplnenia As Date
            Public Property typDoc As String
            Public Property mail As String
            Public Property fax As String
            Public Property nazovZamestnavatela As String
            Public Property nazovZamestnavatelaUn As String
            Public Property ssn As String
            Public Property telefon As String
            Public Property typVykazu As String
            Public Property formularVyplnil As String
            Public Property psc As String
            Public Property orientacneCislo As String
            Public Property obec As String
            Public Property ulica As String
            Public Property supisneCislo As String
            Public Property stat As String
            Public Property nazovBanky As String
            Public Property kodBanky As String
            Public Property cisloUctu As String
            Public Property typIdentifikatora As String
            Public Property identifikator As String
            ''' <summary>
            ''' Integer properties are not nullable, so a JSON null here fails deserialization while
            ''' a missing key yields 0.
            ''' </summary>
            Public Property obdobie As Integer
            Public Property pocetZamNp As Integer
            Public Property npZamestnanec As Integer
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
            ''' <summary>
            ''' The last two groups hold a count and only an employer figure, unlike the three-field
            ''' groups above them.
            ''' </summary>
            Public Property pocetZamUp As Integer
            Public Property upZamestnavatel As Integer
            Public Property pocetZamGp As Integer
            Public Property gpZamestnavatel As Integer

        End Class


    End Class


End Class
