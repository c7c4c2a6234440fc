' Data shapes for the order download: HeliosDownloadResult carries the outcome of one paging run
' back to the retry loop, and HeliosOrderItemResponse maps the JSON fields of an order line onto
' typed properties by the names in the JsonProperty attributes.
Imports Newtonsoft.Json

Public Class HeliosDownloadResult
    Public Property IsSuccess As Boolean = True
    Public Property Orders As List(Of HeliosOrderResponse) = New List(Of HeliosOrderResponse)
    Public Property ErrorMessage As String = String.Empty
    Public Property HttpStatusCode As System.Net.HttpStatusCode? = Nothing
    Public Property NextPageOffset As Integer = 0
    ''' <summary>
    ''' True only when a run stored some orders and then failed; a new result starts with IsSuccess
    ''' True and an empty list, so an untouched result reads as a clean success with no data.
    ''' </summary>
    Public ReadOnly Property HasPartialData As Boolean
        Get
            Return Orders.Count > 0 AndAlso Not IsSuccess
        End Get
    End Property
End Class

Public Class HeliosOrderItemResponse
    <JsonProperty("ID")>
    Public Property ID As String
    <JsonProperty("code")>
    Public Property Code As String
    <JsonProperty("codeid")>
    Public Property CodeId As Integer
    <JsonProperty("title")>
    Public Property Title As String
    <JsonProperty("title2")>
    Public Property Title2 As String
    <JsonProperty("unit")>
    Public Property Unit As String
    <JsonProperty("ean")>
    Public Property Ean As String
    <JsonProperty("uprice")>
    Public Property Uprice As Decimal
    <JsonProperty("quantity")>
    Public Property Quantity As Decimal
    <JsonProperty("stockquantity")>
    Public Property Stockweight As Decimal
    <JsonProperty("sku")>
    Public Property SKU As String
    <JsonProperty("extcode")>
    Public Property ExtCode As String
End Class
