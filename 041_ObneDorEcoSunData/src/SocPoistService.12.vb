' Data-transfer classes that give typed shapes to JSON responses, for use with the imported
' Newtonsoft serializer. Each nested container holds its own Rootobject, which pairs a
' responseData payload with an info block of status and error fields. Types with the same name in
' different containers are separate types, so each Rootobject uses its own sibling Responsedata
' and Info.
Imports System.Diagnostics.Eventing
Imports System.Net.Http
Imports System.Net.Mime.MediaTypeNames
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports ObneDor.Fw.Base
Imports System.Xml.XPath
Imports System.Text.Json
Partial Public Class SocPoistService

    Partial Public Class uploadDokumentEldp
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class

        Public Class Responsedata
            Public Property chyby As String
            Public Property varovania As String
            Public Property pocetChyb As Integer
            ''' <summary>
            ''' If a key is absent from the JSON, imported stays False and pocetChyb stays 0, so an
            ''' absent key looks the same as an explicit value.
            ''' </summary>
            Public Property imported As Boolean
            Public Property cisloDokumentuEzu As String
        End Class

        Public Class Info
            ''' <summary>
            ''' statusKod and trvanieMs are plain Integers, so a missing value reads as 0.
            ''' </summary>
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class

    End Class


    Public Class eldp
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
            ''' Underscored names match snake_case keys by name alone, since no attributes map them.
            ''' </summary>
            Public Property cislo_dokumentu_ezu As String

            ''' <summary>
            ''' Date properties are non-nullable, so an absent key leaves Date.MinValue.
            ''' </summary>
            Public Property datum_vzniku_pp As Date

            Public Property datum_zaniku_pp As Date

            Public Property typ_eldp As String

            Public Property rodne_cislo As String

            Public Property datum_prijatia_ezu As Date

            Public Property vstup As Integer

            Public Property stav_akceptovania As Integer

            Public Property stav_spracovania As Integer

            Public Property datum_spracovania As Date

            Public Property owner As String
        End Class

    End Class

    Partial Public Class eldpDetail
        Public Class Rootobject
            Public Property responseData As Responsedata

            Public Property info As Info

        End Class

        Partial Public Class Responsedata

            ''' <summary>
            ''' Because this Responsedata is Partial, more of its members may be declared elsewhere
            ''' in the project.
            ''' </summary>
            Public Property id As Integer

            Public Property lastUpdated As Date

            Public Property lastUpdatedBy As String

        End Class

    End Class

End Class
