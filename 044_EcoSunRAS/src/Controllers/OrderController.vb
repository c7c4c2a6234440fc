' Reads orders and order states for the route's DataId and saves an order from the body, each
' action through its own OrderHelper. Only the read of one order answers 404, when the helper
' returns Nothing; the order-state reads pass the helper's list straight through. The write goes
' through ApiHelper.GetWriteResponse, and any exception becomes a 500 with the innermost
' exception's message.
Imports System.Net
Imports System.Net.Http
Imports System.Web.Http
Imports System.Web.Http.Description

Namespace Controllers
    Public Class OrderController
        Inherits ApiController

        ' GET api/{DataId}/orders?ico=12345678&fromDate=2026-01-01
        <ResponseType(GetType(List(Of OrderInfo)))>
        <Route("api/{DataId}/orders")>
        Public Function GetOrders(ByVal DataId As String, ByVal ico As String, Optional ByVal fromDate As Date = Nothing) As HttpResponseMessage
            Try
                Dim Helper As New OrderHelper(DataId)
                ' ico and fromDate come from the query string. When fromDate is left out, its VB
                ' default Nothing reaches the helper as Date.MinValue (1 January of year 1), not
                ' as a missing value.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetOrders(ico, fromDate))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/orders/5
        <ResponseType(GetType(OrderInfo))>
        <Route("api/{DataId}/orders/{OrderId:guid}")>
        Public Function GetOrder(ByVal DataId As String, ByVal OrderId As Guid) As HttpResponseMessage
            Try
                Dim Helper As New OrderHelper(DataId)
                Dim Order As OrderInfo = Helper.GetOrder(OrderId)
                ' Nothing from the helper answers 404; otherwise the order goes out as a single
                ' object, not a list.
                If Order Is Nothing Then Return Request.CreateResponse(HttpStatusCode.NotFound)
                Return Request.CreateResponse(HttpStatusCode.OK, Order)
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/orderstates
        <ResponseType(GetType(List(Of OrderState)))>
        <Route("api/{DataId}/orderstates")>
        Public Function GetAllOrderStates(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New OrderHelper(DataId)
                ' The list of all states is asked for with Guid.Empty, where the id route below
                ' passes its own id to the same GetOrderState.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetOrderState(Guid.Empty))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/orderstates/5
        <ResponseType(GetType(List(Of OrderState)))>
        <Route("api/{DataId}/orderstates/{OrderId:guid}")>
        Public Function GetOrderState(ByVal DataId As String, ByVal OrderId As Guid) As HttpResponseMessage
            Try
                Dim Helper As New OrderHelper(DataId)
                ' The helper's list is sent with 200 as returned, even when it holds nothing; this
                ' route has no 404.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetOrderState(OrderId))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/orderstates/number/2026001
        <ResponseType(GetType(List(Of OrderState)))>
        <Route("api/{DataId}/orderstates/number/{Number}")>
        Public Function GetOrderStateByNumber(ByVal DataId As String, ByVal Number As String) As HttpResponseMessage
            Try
                Dim Helper As New OrderHelper(DataId)
                ' The order number is text and goes to the String overload of GetOrderState. The
                ' literal "number" segment keeps this route apart from the {OrderId:guid} one.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetOrderState(Number))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' PUT api/{DataId}/order
        <ResponseType(GetType(OrderWriteResult))>
        <Route("api/{DataId}/order")>
        Public Function PutOrder(ByVal DataId As String, <FromBody> ByVal order As Order) As HttpResponseMessage
            ' A missing or unbindable body answers 400 here: the model state's errors when binding
            ' failed, else "Order chýba".
            If order Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "Order")
            Try
                Dim Helper As New OrderHelper(DataId)
                ' UlozObjednavku's pair decides the status: 200 with Item1 when Item2 is Nothing
                ' or its code is OK, otherwise 400 with Item2.
                Return ApiHelper.GetWriteResponse(Me, Helper.UlozObjednavku(order))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

    End Class
End Namespace
