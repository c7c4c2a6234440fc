Imports System.Threading.Tasks
Imports Newtonsoft.Json.Linq

' s18h: written from its callers (002's VyberCienBaseLinker: the price groups a card's prices are matched to;
' VyberTextPoliBaseLinker: the text fields a card's properties are matched to). Both read the inventory's lists from Base
' through the connector's Volaj (getInventoryPriceGroups, getInventoryExtraFields); Item1 is the answer (Nothing when
' the call failed), Item2 the message for the user.
Partial Public Class BaseLinker

    ''' <summary>One price group of the Base inventories.</summary>
    Public Class PriceGroupBase
        Public Property price_group_id As Integer
        Public Property name As String
        Public Property description As String
        Public Property currency As String
        Public Property is_default As Boolean
    End Class

    ''' <summary>Base's answer to getInventoryPriceGroups.</summary>
    Public Class PriceGroupsResponse
        Public Property status As String
        Public Property price_groups As List(Of PriceGroupBase)
    End Class

    ''' <summary>One extra (text) field of the Base inventories.</summary>
    Public Class ExtraFieldBase
        Public Property extra_field_id As String
        Public Property name As String
        Public Property kind As Integer
        Public Property editor_type As String
    End Class

    ''' <summary>Base's answer to getInventoryExtraFields.</summary>
    Public Class ExtraFieldsResponse
        Public Property status As String
        Public Property extra_fields As List(Of ExtraFieldBase)
    End Class

    ''' <summary>The price groups of the Base inventories.</summary>
    Public Function PricesZBase() As Task(Of (PriceGroupsResponse, String))
        Return Task.Run(
            Function()
                Try
                    Dim lOdpoved As JObject = Volaj("getInventoryPriceGroups", New JObject())
                    Dim lVysledok = lOdpoved.ToObject(Of PriceGroupsResponse)()
                    If lVysledok.price_groups Is Nothing Then lVysledok.price_groups = New List(Of PriceGroupBase)()
                    Return (lVysledok, $"Cenových skupín: {lVysledok.price_groups.Count}")
                Catch ex As Exception
                    Log($"PricesZBase: {ex.Message}")
                    Return (CType(Nothing, PriceGroupsResponse), ex.Message)
                End Try
            End Function)
    End Function

    ''' <summary>The extra (text) fields of the Base inventories.</summary>
    Public Function StiahniExtraFields() As Task(Of (ExtraFieldsResponse, String))
        Return Task.Run(
            Function()
                ' A failed call is thrown on: the caller reports it and builds no dropdowns.
                Dim lOdpoved As JObject = Volaj("getInventoryExtraFields", New JObject())
                Dim lVysledok = lOdpoved.ToObject(Of ExtraFieldsResponse)()
                If lVysledok.extra_fields Is Nothing Then lVysledok.extra_fields = New List(Of ExtraFieldBase)()
                Return (lVysledok, $"Textových polí: {lVysledok.extra_fields.Count}")
            End Function)
    End Function

End Class
