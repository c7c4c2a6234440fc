' Sends customer records to a JSON endpoint with Basic authentication and reduces each outcome to
' True, False or Nothing. SyncCustomer picks a POST for created or changed data and a DELETE for
' deleted data, then blocks until the call completes. Both request methods log the response body
' or exception message through ZapisLog and never throw. An exception becomes an error response
' with code 1000. Logging happens only when application data was passed to the constructor.
Imports System.Net.Http.Headers
Imports System.Net.Http
Imports System.Text
Imports Newtonsoft.Json
Imports System.Threading.Tasks
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports Microsoft.VisualBasic.DateAndTime

Public Class LanviFenClient
    Private username As String = "apiuser"
    Private password As String = "<password>"
    Private aplikaciaData As AplikaciaDataEcosun

    Private ReadOnly httpClient As HttpClient

    ''' <summary>
    ''' Produkcia is used only when useProductionEndPoint is True. Relative paths such as
    ''' syncCustomers resolve against BaseAddress, so the base should end with a slash or its last
    ''' segment is dropped.
    ''' </summary>
    Public Sub New(Produkcia As String, Optional useProductionEndPoint As Boolean = False, Optional oaplikaciadata As AplikaciaDataEcosun = Nothing)
        httpClient = New HttpClient() With {
            .BaseAddress = New Uri(If(useProductionEndPoint, Produkcia, "https://eshop-sync.example:2226/oasis-test/"))
        }
        aplikaciaData = oaplikaciadata
        With httpClient.DefaultRequestHeaders
            .Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            .Add("Authorization", "Basic " + Convert.ToBase64String(Encoding.Default.GetBytes(username + ":" + password)))
        End With
    End Sub

    Public Function SyncCustomer(customer As Customer, stavOdoslatDoAPI As eStavOdoslatDoAPI) As Boolean?
        Dim customerResult As CustomerResponse = Nothing
        ' Any other state leaves customerResult Nothing, so the result is Nothing.
        Select Case stavOdoslatDoAPI
            Case eStavOdoslatDoAPI.DataVytvorene, eStavOdoslatDoAPI.DataZmenene
                customerResult = PostCustomerAsync(customer).GetAwaiter().GetResult
            Case eStavOdoslatDoAPI.DataVymazane
                customerResult = DeleteCustomerAsync(customer).GetAwaiter().GetResult
        End Select

        ' True only when the reply's success flag is set. Codes 99 and 1000 give False, and
        ' everything else gives Nothing. For example, a reply with success false and errorCode 5
        ' returns Nothing.
        If If(customerResult?.Success, False) Then Return True
        If If(customerResult?.ErrorCode, 0) = 99 OrElse If(customerResult?.ErrorCode, 0) = 1000 Then Return False

        Return Nothing
    End Function

    ''' <summary>
    ''' Appends to one file per day, named LanviFen plus yyyy-MM-dd plus .txt, in the log
    ''' folder. It does nothing without application data.
    ''' </summary>
    Public Sub ZapisLog(sbRequest As String, oAplikaciaData As AplikaciaDataEcosun)
        If oAplikaciaData Is Nothing Then Exit Sub

        Dim d1 As String = Format(Today, "yyyy-MM-dd")
        ' The log path is joined without a separator, so dajCestuLogu must return a path ending in
        ' one.
        Dim sNazSub As String = String.Format("{0}{1}", DataSpolFun.dajCestuLogu(oAplikaciaData, Nothing), "LanviFen" & [d1] & ".txt") 'vytvorenie kompletneho menaa suboru na zapis chyby z modulu 
        Try
            ' Any failure while opening or writing the file is swallowed, so logging never breaks
            ' a sync.
            Dim f As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(sNazSub, True)
            f.Write(sbRequest & "" & vbNewLine)
            f.Close()
            f = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Public Async Function PostCustomerAsync(customer As Customer) As Task(Of CustomerResponse)
        Try
            Dim json As New StringContent(JsonConvert.SerializeObject(customer), Encoding.UTF8, "application/json")
            Dim response = Await httpClient.PostAsync("syncCustomers", json)
            Dim responseString As String = Await response.Content.ReadAsStringAsync()
            ZapisLog(responseString, aplikaciaData)
            ' The HTTP status is not checked here; only the body's fields matter. A body that is
            ' not valid JSON throws and becomes code 1000.
            Return JsonConvert.DeserializeObject(Of CustomerResponse)(responseString)
        Catch ex As Exception
            ZapisLog(ex.Message, aplikaciaData)
            Return CustomerResponse.CreateWithErrorMessage(ex.Message)
        End Try
    End Function

    Public Async Function DeleteCustomerAsync(customer As Customer) As Task(Of CustomerResponse)
        Try
            ' The customer is found by OasisCustomerId in the path. The result depends only on the
            ' status code, and the body is just logged.
            Dim response = Await httpClient.DeleteAsync($"syncCustomers/{customer.OasisCustomerId}")
            Dim responseString As String = Await response.Content.ReadAsStringAsync()
            ZapisLog(responseString, aplikaciaData)
            Return If(response.IsSuccessStatusCode, CustomerResponse.CreateWithSuccess(), CustomerResponse.CreateWithErrorMessage("Unknow error!"))
        Catch ex As Exception
            ZapisLog(ex.Message, aplikaciaData)
            Return CustomerResponse.CreateWithErrorMessage(ex.Message)
        End Try
    End Function
End Class
