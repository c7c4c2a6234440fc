' Reads a customer card by its number and writes one posted in the body, each through a new
' CustomerCardHelper for the route's DataId. The read answers 404 when the helper returns Nothing.
' ApiHelper.GetWriteResponse turns the write's result into 200 or 400, and an exception becomes
' 500 with the innermost message.
Imports System.Net
Imports System.Net.Http
Imports System.Web.Http
Imports System.Web.Http.Description

Namespace Controllers
    Public Class CustomerCardController
        Inherits ApiController

        ' GET api/{DataId}/customercards/123
        <ResponseType(GetType(CustomerCard))>
        <Route("api/{DataId}/customercards/{Number}")>
        Public Function GetCustomerCard(ByVal DataId As String, ByVal Number As String) As HttpResponseMessage
            Try
                Dim Helper As New CustomerCardHelper(DataId)
                Dim Card As CustomerCard = Helper.GetCustomerCard(Number)
                If Card Is Nothing Then Return Request.CreateResponse(HttpStatusCode.NotFound)
                Return Request.CreateResponse(HttpStatusCode.OK, Card)
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' POST api/{DataId}/customercard
        <ResponseType(GetType(CustomerCardWriteResult))>
        <Route("api/{DataId}/customercard")>
        Public Function PostCustomerCard(ByVal DataId As String, <FromBody> ByVal card As CustomerCard) As HttpResponseMessage
            ' Checked before the Try, so no helper is made: a missing or unbindable body answers
            ' 400, with the model state's errors when binding failed, otherwise with "CustomerCard
            ' chýba".
            If card Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "CustomerCard")
            Try
                Dim Helper As New CustomerCardHelper(DataId)
                Return ApiHelper.GetWriteResponse(Me, Helper.PostCustomerCard(card))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

    End Class
End Namespace
