Imports System.Net.Http
Imports System.Text
Imports System.Threading.Tasks
Imports Newtonsoft.Json

''' <summary>
''' g012c: the client of the Financial Administration's eKasa service that the receipt-scanning forms use (012
''' FormSkenovanieBlockovPu/Ju, 002 FormSkenovanieBlockovFenrevel); it is in no part. DajPrijmovyDoklad looks up one
''' receipt by its id (the code scanned from the receipt) in the service's public receipt lookup and hands back the
''' receipt as ReceiptData, or the reason it was not found. The answer is the ResponseData wrapper ({"receipt": {...}})
''' whose member names ReceiptData, OrganizationData, UnitData and ReceiptItemData carry.
''' </summary>
Public Class FinancnaSpravaEkasaApiClient

    ''' <summary>The eKasa public receipt lookup (POST {"receiptId": "..."}).</summary>
    Public Property Adresa As String = "https://ekasa.financnasprava.sk/mdu/api/v1/opd/receipt/find"

    ''' <summary>
    ''' Never throws: a failed call, an error status or an answer without a receipt comes back as an error result.
    ''' </summary>
    Public Async Function DajPrijmovyDoklad(receiptId As String) As Task(Of DataResult(Of ReceiptData))
        Try
            Using client As New HttpClient()
                Dim lTelo As String = JsonConvert.SerializeObject(New With {.receiptId = receiptId})
                Using lObsah As New StringContent(lTelo, Encoding.UTF8, "application/json")
                    Dim response As HttpResponseMessage = Await client.PostAsync(Adresa, lObsah).ConfigureAwait(False)
                    Dim lOdpoved As String = Await response.Content.ReadAsStringAsync().ConfigureAwait(False)
                    If Not response.IsSuccessStatusCode Then
                        Return DataResult(Of ReceiptData).CreateWithErrorMessage($"{CInt(response.StatusCode)} {response.ReasonPhrase}: {lOdpoved}")
                    End If
                    Dim lData As ResponseData = JsonConvert.DeserializeObject(Of ResponseData)(lOdpoved)
                    If lData Is Nothing OrElse lData.Receipt Is Nothing Then
                        Return DataResult(Of ReceiptData).CreateWithErrorMessage("Bloček sa nenašiel!")
                    End If
                    Return DataResult(Of ReceiptData).Create(lData.Receipt)
                End Using
            End Using
        Catch ex As Exception
            Return DataResult(Of ReceiptData).CreateWithErrorMessage(ex.Message)
        End Try
    End Function

End Class
