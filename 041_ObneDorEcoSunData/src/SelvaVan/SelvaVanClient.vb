' Wraps a JSON web API that serves articles, article prices and a supplier list, with every call
' made as an authenticated GET. The constructor takes credentials and a base address either from
' fixed values or from the application settings. It then sets default headers on one HttpClient
' that all requests share. Each async method builds a relative path and passes it to Execute,
' which unwraps the API's response envelope into a DataResult. The synchronous twins block on the
' async version through AsyncHelper.RunSync.
Imports ObneDor.EcoSun.Data
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Net.Http.Json

Namespace Global.SelvaVan
    Public Class SelvaVanClient

        Private ReadOnly httpClient As HttpClient

        ''' <summary>
        ''' The flag picks the credential source. Both branches assign all four values, so the rest
        ''' of the constructor always has a user, password, key and URL.
        ''' </summary>
        Sub New(ADE As AplikaciaDataEcosun, useSoftipAPI As Boolean)
            Dim url As String
            Dim meno As String
            Dim heslo As String
            Dim apikluc As String

            If useSoftipAPI Then
                meno = "apiuser"
                heslo = "<PASSWORD>"
                apikluc = "<API_KEY>"

                url = "https://erp-api.example/prod/"
            Else
                meno = ADE.Nastavenia.GlobalOasis.ObrarelMeno
                heslo = ADE.Nastavenia.GlobalOasis.ObrarelHeslo
                apikluc = ADE.Nastavenia.GlobalOasis.SelvaVanKluc

                ' Trim strips stray whitespace from the stored setting before it becomes a Uri. A
                ' value that is not an absolute URI makes the Uri constructor throw.
                url = ADE.Nastavenia.GlobalOasis.ObrarelObneDorTestUrl.Trim()
            End If

            Dim plainAuth As String = $"{meno}:{heslo}"

            httpClient = New HttpClient()
            ' Request paths such as "api/Articles/5" are resolved relative to this base. A base
            ' without a trailing slash would have its last path segment replaced rather than
            ' extended.
            httpClient.BaseAddress = New Uri(url)

            ' Builds the Basic credential from "user:password" in ASCII, so "a:b" becomes "YTpi".
            ' Characters outside ASCII are encoded as '?'.
            Dim base64Auth As String = Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(plainAuth))

            With httpClient.DefaultRequestHeaders
                .Accept.Clear()
                .Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
                .Add("X-Api-Key", apikluc)
                .Add("Authorization", $"Basic {base64Auth}")
            End With
        End Sub

        Public Function GetArticlesAsync(supplierId As Long) As Task(Of DataResult(Of List(Of ArticleModel)))
            Return Execute(Of List(Of ArticleModel))($"api/Articles/{supplierId}")
        End Function

        Public Function GetArticles(supplierId As Long) As DataResult(Of List(Of ArticleModel))
            Return AsyncHelper.RunSync(Function() GetArticlesAsync(supplierId))
        End Function

        Public Function GetArticleByCodeAsync(supplierId As Long, code As String) As Task(Of DataResult(Of ArticleModel))
            Return Execute(Of ArticleModel)($"api/Articles/{supplierId}/article?code={code}")
        End Function

        Public Function GetArticleByCode(supplierId As Long, code As String) As DataResult(Of ArticleModel)
            Return AsyncHelper.RunSync(Function() GetArticleByCodeAsync(supplierId, code))
        End Function

        Public Function GetArticlesPricesAsync(supplierId As Long) As Task(Of DataResult(Of List(Of ArticleAndPriceListModel)))
            Return Execute(Of List(Of ArticleAndPriceListModel))($"api/Articles/{supplierId}/prices/")
        End Function

        Public Function GetArticlesPrices(supplierId As Long) As DataResult(Of List(Of ArticleAndPriceListModel))
            Return AsyncHelper.RunSync(Function() GetArticlesPricesAsync(supplierId))
        End Function

        Public Function GetArticlePricesByCodeAsync(supplierId As Long, code As String) As Task(Of DataResult(Of ArticleAndPriceListModel))
            Return Execute(Of ArticleAndPriceListModel)($"api/Articles/{supplierId}/prices/article?code={code}")
        End Function

        Public Function GetArticlePricesByCode(supplierId As Long, code As String) As DataResult(Of ArticleAndPriceListModel)
            Return AsyncHelper.RunSync(Function() GetArticlePricesByCodeAsync(supplierId, code))
        End Function

        ''' <summary>
        ''' No public async variant exists here, so Execute is called directly inside RunSync.
        ''' </summary>
        Public Function GetSuppliersLP() As DataResult(Of List(Of String))
            Return AsyncHelper.RunSync(Function() Execute(Of List(Of String))("api/suppliers/lp"))
        End Function

        Private Async Function Execute(Of T)(requestUri As String) As Task(Of DataResult(Of T))
            Try
                ' The status code is not checked, so the body is parsed as the envelope even on
                ' error responses.
                Dim response = Await httpClient.GetAsync(requestUri)

                Dim result = Await response.Content.ReadFromJsonAsync(Of ApiResponse(Of T))()

                ' The envelope's HaveData flag, not the HTTP status, decides between data and its
                ' Message.
                If result.HaveData Then
                    Return DataResult(Of T).Create(result.Data)
                Else
                    Return DataResult(Of T).CreateWithErrorMessage(result.Message)
                End If
            Catch ex As Exception
                ' Network, timeout and JSON parsing failures all return an error DataResult
                ' instead of propagating.
                Return DataResult(Of T).CreateWithErrorMessage(ex.Message)
            End Try
        End Function

    End Class
End Namespace
