' Exposes customer data of one DataId: all customer ids, customers by ICO, the discounts and
' prices of a customer or a customer group, and writes of a customer and of a customer's status.
' Each action creates its own CustomerHelper and sends the helper's result as a 200 body. Only a
' thrown exception changes that, into a 500 carrying the innermost exception's message. No action
' here answers 404 on its own, so an unknown id or ICO gets whatever the helper returns.
Imports System.Net
Imports System.Net.Http
Imports System.Web.Http
Imports System.Web.Http.Description

Namespace Controllers
    Public Class CustomerController
        Inherits ApiController

        ' GET api/{DataId}/customerids
        <ResponseType(GetType(List(Of Guid)))>
        <Route("api/{DataId}/customerids")>
        Public Function GetAllCustomerIds(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New CustomerHelper(DataId)
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetCustomersOids())
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/customers/ico/12345678
        <ResponseType(GetType(List(Of Customer)))>
        <Route("api/{DataId}/customers/ico/{Ico}")>
        Public Function GetCustomersByIco(ByVal DataId As String, ByVal Ico As String) As HttpResponseMessage
            Try
                Dim Helper As New CustomerHelper(DataId)
                ' The ICO comes straight from the route segment as text; this controller does no
                ' format check, so any matching rules are the helper's.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetCustomersByIco(Ico))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' PUT api/{DataId}/customers/ico/12345678/status/x
        <ResponseType(GetType(Boolean))>
        <Route("api/{DataId}/customers/ico/{Ico}/status/{Status?}")>
        Public Function PutCustomerStatus(ByVal DataId As String, ByVal Ico As String, Optional ByVal Status As String = "") As HttpResponseMessage
            ' {Status?} makes the last segment optional: a request ending at .../status/ binds
            ' Status to the default "", so the helper receives an empty text, not Nothing. The
            ' helper's Boolean goes out with 200 whatever its value.
            Try
                Dim Helper As New CustomerHelper(DataId)
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.UlozStavZakaznika(Ico, Status))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/customers/5/discounts
        <ResponseType(GetType(List(Of CustomerDiscounts)))>
        <Route("api/{DataId}/customers/{CustomerId:guid}/discounts")>
        Public Function GetCustomerDiscounts(ByVal DataId As String, ByVal CustomerId As Guid) As HttpResponseMessage
            Try
                Dim Helper As New CustomerHelper(DataId)
                ' The {CustomerId:guid} constraint means a segment that is not a GUID matches no
                ' route, so such a request never reaches this action.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetCustomerDiscounts(CustomerId))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/customers/5/discountsandprices
        <ResponseType(GetType(List(Of CustomerDiscountsAndPrices)))>
        <Route("api/{DataId}/customers/{CustomerId:guid}/discountsandprices")>
        Public Function GetCustomerDiscountsAndPrices(ByVal DataId As String, ByVal CustomerId As Guid) As HttpResponseMessage
            Try
                Dim Helper As New CustomerHelper(DataId)
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetCustomerDiscountsAndPrices(CustomerId))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/customergroups/5/discounts
        <ResponseType(GetType(List(Of ProductGroupDiscount)))>
        <Route("api/{DataId}/customergroups/{GroupId:guid}/discounts")>
        Public Function GetCustomerGroupDiscounts(ByVal DataId As String, ByVal GroupId As Guid) As HttpResponseMessage
            Try
                Dim Helper As New CustomerHelper(DataId)
                ' GroupId is a customer group's id, not a customer's; the customergroups prefix
                ' keeps this route apart from the customers/{CustomerId} ones.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetCustomerGroupDiscounts(GroupId))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' PUT api/{DataId}/customer
        <ResponseType(GetType(Guid))>
        <Route("api/{DataId}/customer")>
        Public Function PutCustomer(ByVal DataId As String, <FromBody> ByVal customer As Customer) As HttpResponseMessage
            ' A missing or unbindable body stops here with 400: the model state's errors when
            ' binding failed, else "Customer chýba".
            If customer Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "Customer")
            Try
                Dim Helper As New CustomerHelper(DataId)
                ' Unlike the order, offer and card writes, the result does not go through
                ' GetWriteResponse. The Guid from UlozZakaznika goes out with 200, and only an
                ' exception makes the answer a 500.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.UlozZakaznika(customer))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

    End Class
End Namespace
