' Handles order state reads, state changes and order submission for the data set named by DataId,
' each through an OrderHelper created per request. Reads return OrderState items, while PutOrder
' checks the body before calling UlozObjednavku and wraps its Result in a 200 response.
Imports System.Web.Http
Imports System.Web.Http.Description
Imports System.Net.Http
Imports System.Net
Imports System.Web
Imports Newtonsoft.Json

Namespace Controllers
    Public Class OrderController
        Inherits ApiController

        ' GET api/{DataId}/orders
        <Route("api/{DataId}/orders")>
        Public Function GetAllOrderState(ByVal DataId As String) As List(Of OrderState)
            Dim Helper As New OrderHelper(DataId)
            Return Helper.GetOrderState(Guid.Empty)
        End Function

        ' GET api/{DataId}/orders/5
        <Route("api/{DataId}/orders/{OrderId}")>
        Public Function GetOrderState(ByVal DataId As String, ByVal OrderId As String) As OrderState
            Dim Helper As New OrderHelper(DataId)
            Dim Oid As Guid = Guid.Parse(OrderId)
            Dim Orders As List(Of OrderState) = Helper.GetOrderState(Oid)
            ' An empty result maps to Nothing; otherwise the first item of the list is returned.
            If Orders.Count = 0 Then Return Nothing
            Return Orders(0)
        End Function

        ' PUT api/{DataId}/orders/5/changestate/5
        <Route("api/{DataId}/orders/{OrderId}/changestate/{status}")>
        Public Function PutChangeOrderState(ByVal DataId As String, ByVal OrderId As String, ByVal Status As OrderStatus) As Boolean
            Dim Helper As New OrderHelper(DataId)
            ' Status is bound to OrderStatus from the route segment by Web API; a non-GUID OrderId
            ' makes Guid.Parse throw before ZmenStavObjednavky runs.
            Dim Oid As Guid = Guid.Parse(OrderId)
            Return Helper.ZmenStavObjednavky(Oid, Status)
        End Function

        ' PUT api/{DataId}/order
        <Route("api/{DataId}/order")>
        <ResponseType(GetType(Result))>
        Public Function PutOrder(ByVal DataId As String, <FromBody> ByVal order As Order) As HttpResponseMessage
            ' The checks run in order, so a missing body is reported under Order and a body
            ' without a customer under Customer, each built from ModelState through
            ' ApiHelper.GetErrors.
            If order Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "Order")
            If order.Customer Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "Customer")
            Dim Helper As New OrderHelper(DataId)
            Dim Result As Result = Helper.UlozObjednavku(order)
            Return Request.CreateResponse(HttpStatusCode.OK, Result)
        End Function

    End Class

End Namespace
