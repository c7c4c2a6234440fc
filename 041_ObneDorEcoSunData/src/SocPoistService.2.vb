' Declares data classes shaped like service responses. Each Rootobject pairs a responseData
' payload with an Info block carrying a status code, a duration in milliseconds, and an error code
' and message. Property names are kept exactly as written, so renaming one changes which incoming
' member it binds to.
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Security.Cryptography
Imports ObneDor.Fw.Base.Logging.Web
Imports System.Net.Http.Json
Imports ObneDor.EcoSun.Base

Imports System.Xml.Serialization
Imports ObneDor.EcoSun.Base.BaseConversions
Imports System.Text.Json


Partial Public Class SocPoistService


    Partial Public Class icpvRc
        Partial Public Class Responsedata
            ''' <summary>
            ''' Being Partial, icpvRc.Responsedata merges this property with any other declaration
            ''' of the same class.
            ''' </summary>
            Public Property icpv As String
        End Class



    End Class


    Public Class icpvObdobie
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class

        ''' <summary>
        ''' The error fields stay Nothing when a response omits them, while statusKod and trvanieMs
        ''' fall back to 0.
        ''' </summary>
        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class

        Public Class Responsedata
            Public Property id As Integer
            Public Property typ_roly As String
            ''' <summary>
            ''' Date cannot hold Nothing, so an absent value leaves Date.MinValue.
            ''' </summary>
            Public Property datum_ukoncenia As Date
            Public Property datum_zaciatku As Date
            Public Property icz_rola_suvis As String
            Public Property kurzarbeit As Boolean
            Public Property rodne_cislo As String
            Public Property icpv As String
        End Class

    End Class

    Partial Public Class regDokumentListFo
        ''' <summary>
        ''' Lookup of Responsedata starts in regDokumentListFo, so this payload type is not
        ''' icpvObdobie.Responsedata.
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


    End Class
End Class
