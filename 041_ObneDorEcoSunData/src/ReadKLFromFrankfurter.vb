' Fetches a currency exchange rate from the Frankfurter web API for a source and target currency
' and an optional date. The request is first normalized and a rate provider is chosen. A GET URL
' is then built with date and provider query parameters, and the JSON "rate" field becomes the
' response's Kurz. Network and parse errors are logged and turned into a failed response. Equal
' currencies return 1 without any call.
Imports System.Globalization
Imports System.Net.Http
Imports Newtonsoft.Json.Linq
Imports ObneDor.Fw.Data

Public Class ReadKLFromFrankfurter
    Private Const baseUrl As String = "https://api.frankfurter.dev/v2/rate"

    Public Class clsFrankfurterKurzReq
        Public Property MenaZdroj As String
        Public Property MenaCiel As String
        Public Property DatumKurzu As Date
        Public Property PozriKurzPreDatumMinus1Den As Boolean = False
        Public Property PodlaECB As Boolean = True
        Public Property PodlaNarodnejBankyZdrojovejMeny As Boolean = True
    End Class

    Public Class clsFrankfurterKurzRsp
        Public Property Ok As Boolean
        Public Property Sprava As String
        Public Property Kurz As Decimal
    End Class

    Public Shared Function VypocitajKurzFrankfurterSync(request As clsFrankfurterKurzReq) As clsFrankfurterKurzRsp
        ' Blocks the calling thread until the async version completes, then returns its response
        ' unchanged.
        Return VypocitajKurzFrankfurterAsync(request).GetAwaiter().GetResult()

    End Function

    Public Shared Async Function VypocitajKurzFrankfurterAsync(request As clsFrankfurterKurzReq) As Task(Of clsFrankfurterKurzRsp)
        Dim menaZdroj As String = request.MenaZdroj.ToUpperInvariant()
        Dim menaCiel As String = request.MenaCiel.ToUpperInvariant()
        Dim datumKurzu As Date = request.DatumKurzu
        Dim podlaECB As Boolean = request.PodlaECB
        Dim podlaNarodnejBankyZdrojovejMeny As Boolean = request.PodlaNarodnejBankyZdrojovejMeny

        ' Moves to the previous calendar day and drops the time part; otherwise any time part
        ' stays, and the yyyy-MM-dd format below ignores it.
        If (request.PozriKurzPreDatumMinus1Den) Then datumKurzu = datumKurzu.Date.AddDays(-1)
        Dim providerName As String = String.Empty ' Pre koho chceme získať kurz
        ' The national-bank flag wins over the ECB flag, and with both false no providers
        ' parameter is sent. This lookup runs before the Try, so an unmapped source currency
        ' throws to the caller rather than giving a failed response.
        If podlaNarodnejBankyZdrojovejMeny Then
            providerName = ZistiProvideraPreMenu(menaZdroj)
        ElseIf podlaECB Then
            providerName = "ECB"
        End If

        Dim rsp As New clsFrankfurterKurzRsp With {
            .Ok = True,
            .Sprava = String.Empty,
            .Kurz = 0.0}

        ' Runs after the provider lookup, so for example USD to USD with the national-bank flag
        ' set still throws.
        If menaZdroj = menaCiel Then
            rsp.Kurz = 1.0
            Return rsp
        End If

        Dim url = $"{baseUrl}/{menaZdroj}/{menaCiel}"
        Try
            Using httpClient As New HttpClient()
                httpClient.Timeout = TimeSpan.FromSeconds(15)

                Dim queryParams As New List(Of String)()
                ' Nothing here is the default Date, so an unset DatumKurzu sends no date
                ' parameter. For example, CZK to EUR with a date gives
                ' .../CZK/EUR?date=yyyy-MM-dd&providers=CNB.
                If (datumKurzu <> Nothing) Then queryParams.Add("date=" & datumKurzu.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))
                If providerName.IsNotEmpty Then queryParams.Add($"providers={providerName}")
                If queryParams.Count > 0 Then url &= "?" & String.Join("&", queryParams)

                Dim json As String = Await httpClient.GetStringAsync(url).ConfigureAwait(False)
                Dim payload = JObject.Parse(json)

                ' A missing "rate" field or a non-numeric value raises an exception, which the
                ' Catch below handles.
                rsp.Kurz = payload("rate").Value(Of Decimal)()
            End Using
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, Nothing)
            rsp.Ok = False
            rsp.Sprava = $"Error pri získavaní kurzu cez Frankfurter. Url={url}. Error: {ex.Message}. Detaily v Error.txt"
            ' On failure Kurz holds a fixed negative value, and Ok being false is the flag that
            ' marks the error.
            rsp.Kurz = -12345
        End Try
        Return rsp
    End Function

    Private Shared Function ZistiProvideraPreMenu(kodMeny As String) As String
        Dim provider As String
        ' Maps only six currency codes to providers, and any other code throws.
        Select Case kodMeny.ToUpperInvariant()
            Case "CZK" : provider = "CNB" ' Česká Národná Banka
            Case "EUR" : provider = "ECB" ' Európska Centrálna Banka
            Case "PLN" : provider = "NBP" ' Národná Banka Poľska
            Case "HUF" : provider = "MNB" ' Magyar Nemzeti Bank
            Case "RON" : provider = "BNR" ' Banka Naţională a României
            Case "GBP" : provider = "BOE" ' Bank of England
            Case Else
                Throw New Exception($"Nerozpoznaná NB pre menu {kodMeny}")
        End Select
        Return provider
    End Function

End Class
