' Looks up the bank accounts registered for a VAT payer ID through a public open-data JSON API.
' FinancnaSpravaApiClient sends a GET search, deserializes the paged reply into ApiResponse(Of
' PlatitelDph) and returns its Data list. The base address and headers are set once on the
' client's HttpClient in the constructor and are shared by every request. Failures are logged with
' the caller's AplikaciaData and then rethrown.
Imports ObneDor.EcoSun.Win
Imports System.Net.Http
Imports ObneDor.Fw.Data

Namespace Global.FinancnaSpravaApi

    Public Class PlatitelDph
        Public Property Ic_dph As String
        Public Property Ico As String
        Public Property Iban As String
        Public Property Nazov_subjektu As String
        Public Property Obec As String
        Public Property Ulica_cislo As String
        Public Property Psc As String
        Public Property Stat As String
    End Class

    Public Class ApiResponse(Of T)
        Public Property Page As Integer
        Public Property Pages As Integer
        Public Property ItemsCount As Integer
        Public Property ItemsPerPage As Integer
        Public Property Data As List(Of T)

        Public ReadOnly Property MamData As Boolean
            Get
                ' When Data is Nothing, the lifted comparison yields Nothing, which converts to
                ' False, so a missing list counts as no data.
                Return Data?.Count > 0
            End Get
        End Property
    End Class

    Public Class FinancnaSpravaApiClient
        Private ReadOnly httpClient As HttpClient

        Public Sub New()
            httpClient = New HttpClient With {
                .BaseAddress = New Uri("https://iz.opendata.financnasprava.sk/api/")
            }
            With httpClient.DefaultRequestHeaders
                .Accept.Clear()
                .Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))
                ' The Key header goes with every request made by this client.
                .Add("Key", "YOUR_API_KEY")
            End With
        End Sub

        ''' <summary>
        ''' Vrati zoznam bankovych uctov pre zadane ic_dph
        ''' </summary>
        Public Async Function DajZoznamBankovychUctovPrePlatitelaDph(icDph As String, appData As AplikaciaData) As Task(Of List(Of PlatitelDph))
            Try
                ' Only the first result page is requested, so matches beyond that page are not
                ' returned.
                Dim response = Await httpClient.GetAsync($"data/ds_dph_iban/search?page=1&column=ic_dph&search={icDph}")
                If response.IsSuccessStatusCode Then
                    Dim jsonResponse = Await response.Content.ReadAsStringAsync()
                    Dim result = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ApiResponse(Of PlatitelDph))(jsonResponse)
                    ' A non-success status or an empty result falls through to return Nothing
                    ' rather than an empty list.
                    If result.MamData Then
                        Return result.Data
                    End If
                End If
            Catch ex As Exception
                Debug.WriteLine(ex.Message)
                GlobalDataError.WriteErrorLog(ex, appData)
                ' Only this TLS handshake failure is wrapped with a firewall hint; every other
                ' exception is rethrown with its original stack trace.
                If (ex.Message.Contains("Could not create SSL/TLS secure channel")) Then
                    Throw New Exception("Nepodarilo sa načítať účty pre SSL/TLS error - skontrolujte/preverte u Vášho IT či Váš firewall neblokuje web iz.opendata.financnasprava.sk/api)", ex)
                End If
                Throw
            End Try

            Return Nothing ' nenajdene ic_dph
        End Function

    End Class
End Namespace
