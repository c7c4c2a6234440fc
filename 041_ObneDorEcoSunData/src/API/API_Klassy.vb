' Fetches catalog records from an HTTP JSON service and turns each reply into a DataResult for the
' caller. The constructor fixes the base address and JSON Accept header once, so every later
' request reuses that client. Synchronous methods block on their async counterparts. The async
' methods build a relative query URI and pass it to Execute, which deserializes the ApiResult
' envelope and maps its status code to data or an error message.
Imports ObneDor.EcoSun.Data
Imports System
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Threading.Tasks
Imports System.Net.Http.Json
Imports ObneDor.Fw.Win

Namespace Global.API
Public Class Katalog
    Public Property Cislo As String
    Public Property KatalogoveCislo As String
    Public Property Nazov As String
    Public Property Nazov2 As String
    Public Property Nazov3 As String
    Public Property EAN As String
    Public Property ColnySadzobnik As String
    Public Property HlavnaMJ As String
    Public Property MJ As String
    Public Property ReferencnaMJ As String
    Public Property PocetJednotiekMJ As Decimal
    Public Property DPH As Decimal

    Public Property Objem As Decimal
    Public Property Hmotnost As Decimal
    Public Property NeuplatnovatZlavy As Boolean

    Public Property HlavnyDodavatel As String

    Public Property KartaSkupina As KartaSkupina
    Public Property KartaCena As KartaCena
    Public Property Oid As String
End Class

Public Class KartaSkupina
    Public Property Kod As String
    Public Property Nazov As String
End Class

Public Class KartaCena
    Public Property CenaBezDPH As Decimal
    Public Property CenaDPH As Decimal
    Public Property DatumPlatnosti As Date
    Public Property CenaBezDPH4 As Decimal
    Public Property CenaDPH4 As Decimal
    Public Property CenaBezDPH5 As Decimal
    Public Property CenaDPH5 As Decimal
End Class


''' <summary>
''' Response envelope. The status text in OperationResult decides how Execute reads the rest: "202"
''' carries Data, "500" carries ExceptionMessage, and any other value is reported through
''' ValidationRules.
''' </summary>
Public Class ApiResult(Of T)
    Public Property OperationResult As String
    Public Property ValidationRules As String
    Public Property ExceptionMessage As String
    Public Property Data As T
    Public ReadOnly Property HaveData As Boolean
        Get
            Return OperationResult.Equals("202")
        End Get
    End Property

    Public ReadOnly Property IsError As Boolean
        Get
            Return OperationResult.Equals("500")
        End Get
    End Property
End Class

Public Class ApiClient
    Private ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun
    Private ReadOnly httpClient As HttpClient

    Public Sub New(ByVal lADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        ADE = lADE
        Dim lhead As HttpRequestHeaders
        Dim lclient As New HttpClient
        ' The trailing slash matters: relative URIs such as "katalogy?..." are then appended to
        ' the configured host rather than replacing a path segment.
        lclient.BaseAddress = New Uri(String.Format("http://{0}/", ADE.Nastavenia.GlobalOasis.ApiPripojenie))
        httpClient = lclient

        lhead = httpClient.DefaultRequestHeaders
        lhead.Accept.Clear()
        lhead.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
    End Sub

    ''' <summary>
    ''' Blocks the calling thread until GetKatalogyAsync finishes, including the user prompt it
    ''' shows.
    ''' </summary>
    Public Function GetKatalogy(ByVal id As String, ByVal datum As DateTime) As ObneDor.EcoSun.Data.DataResult(Of List(Of Katalog))
        Return ObneDor.EcoSun.Data.AsyncHelper.RunSync(Of ObneDor.EcoSun.Data.DataResult(Of List(Of Katalog)))(Function() GetKatalogyAsync(id, datum))
    End Function

    Public Function GetKatalogyAsync(ByVal id As String, ByVal datum As DateTime) As Task(Of ObneDor.EcoSun.Data.DataResult(Of List(Of Katalog)))
        ' A yes/no dialog picks the endpoint before any request is sent. "Yes" queries only new
        ' catalogs. "No" sends the same request as GetKatalogyVsetkyAsync. The date is written to
        ' the second with no time-zone suffix.
        If Info.Yn("Načítať iba novovytvorené katalógy (áno) alebo aj zmenené katalógy (nie)?") Then
            Return Execute(Of List(Of Katalog))(String.Format("katalogy/nove?id={0}&ZmenenePoDatume={1}", id, datum.ToString("yyyy-MM-ddTHH:mm:ss")))
        Else
            Return Execute(Of List(Of Katalog))(String.Format("katalogy?id={0}&ZmenenePoDatume={1}", id, datum.ToString("yyyy-MM-ddTHH:mm:ss")))
        End If
    End Function


    Public Function GetKatalogyVsetky(ByVal id As String, ByVal datum As DateTime) As ObneDor.EcoSun.Data.DataResult(Of List(Of Katalog))
        Return ObneDor.EcoSun.Data.AsyncHelper.RunSync(Of ObneDor.EcoSun.Data.DataResult(Of List(Of Katalog)))(Function() GetKatalogyVsetkyAsync(id, datum))
    End Function

    ''' <summary>
    ''' Same request as the "no" branch of GetKatalogyAsync, without asking the user.
    ''' </summary>
    Public Function GetKatalogyVsetkyAsync(ByVal id As String, ByVal datum As DateTime) As Task(Of ObneDor.EcoSun.Data.DataResult(Of List(Of Katalog)))
        Return Execute(Of List(Of Katalog))(String.Format("katalogy?id={0}&ZmenenePoDatume={1}", id, datum.ToString("yyyy-MM-ddTHH:mm:ss")))
    End Function

    Private Async Function Execute(Of T)(ByVal requestUri As String) As Task(Of ObneDor.EcoSun.Data.DataResult(Of T))
        Dim lresult As ApiResult(Of T)
        Dim lreturn As ObneDor.EcoSun.Data.DataResult(Of T)
        Try
            lresult = Await httpClient.GetFromJsonAsync(Of ApiResult(Of T))(requestUri)
            ' Only the exact code "202" counts as success. Any other code, even another 2xx one,
            ' becomes an error result.
            If lresult.HaveData Then
                lreturn = ObneDor.EcoSun.Data.DataResult(Of T).Create(lresult.Data)
            Else
                ' For "500" the server's exception text is passed on. For every other non-success
                ' code the validation text is used.
                lreturn = ObneDor.EcoSun.Data.DataResult(Of T).CreateWithErrorMessage(If(lresult.IsError, lresult.ExceptionMessage, lresult.ValidationRules))
            End If
        Catch ex As Exception
            lreturn = ObneDor.EcoSun.Data.DataResult(Of T).CreateWithErrorMessage(ex.Message)
        End Try

        Return lreturn
    End Function

End Class
End Namespace
