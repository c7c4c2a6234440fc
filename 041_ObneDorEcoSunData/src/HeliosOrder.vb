' Maps the Helios orders JSON: a root with an orders array, where each entry's snake_case fields
' fill the order properties and carry a list of items.
Imports Newtonsoft.Json

Public Class HeliosOrdersData

    <JsonProperty("orders")>
    Public Property Orders As List(Of HeliosOrderResponse)

End Class

Public Class HeliosOrderResponse

    <JsonProperty("ID")>
    Public Property ID As Integer

    <JsonProperty("order_number")>
    Public Property OrderNumber As String

    <JsonProperty("customer_id")>
    Public Property CustomerId As Integer

    <JsonProperty("company_number")>
    Public Property CompanyNumber As String

    <JsonProperty("docdate")>
    Public Property DocData As Date

    <JsonProperty("extid")>
    Public Property ExtID As String

    ''' <summary>
    ''' Items has no JsonProperty attribute, so Json.NET binds it by its property name.
    ''' </summary>
    Public Property Items As New List(Of HeliosOrderItemResponse)

End Class
