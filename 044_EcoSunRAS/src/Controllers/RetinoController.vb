' Takes Retino credit-note webhooks for one DataId and saves each notification through
' RetinoHelper, either as a credit order or as a credit note to the invoice. Both actions first
' answer 400 through ApiHelper.GetErrors when the notification has no credit_note. They then turn
' the helper's write result into the answer with ApiHelper.GetWriteResponse, and any exception
' into an error answer.
Imports System.Net
Imports System.Net.Http
Imports System.Web.Http
Imports System.Web.Http.Description

Namespace Controllers
    ''' <summary> Retino's credit-note webhooks (returns): as a credit order, or as a credit note to the invoice. </summary>
    Public Class RetinoController
        Inherits ApiController

        ' POST api/{DataId}/retino/creditnote/order
        <ResponseType(GetType(OrderWriteResult))>
        <Route("api/{DataId}/retino/creditnote/order")>
        Public Function PostCreditNoteOrder(ByVal DataId As String, <FromBody> ByVal notification As Retino) As HttpResponseMessage
            ' The ?. operator sends a missing body and a body without credit_note down this same
            ' path, so UlozDobropisObjednavku is only reached with a credit note present.
            If notification?.credit_note Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "Retino")
            Try
                Dim Helper As New RetinoHelper(DataId)
                Return ApiHelper.GetWriteResponse(Me, Helper.UlozDobropisObjednavku(notification))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' POST api/{DataId}/retino/creditnote/invoice
        <ResponseType(GetType(OrderWriteResult))>
        <Route("api/{DataId}/retino/creditnote/invoice")>
        Public Function PostCreditNoteInvoice(ByVal DataId As String, <FromBody> ByVal notification As Retino) As HttpResponseMessage
            ' This is the same guard as the order route, so the invoice variant also never reaches
            ' the helper without a credit note.
            If notification?.credit_note Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "Retino")
            Try
                Dim Helper As New RetinoHelper(DataId)
                Return ApiHelper.GetWriteResponse(Me, Helper.UlozDobropisFakturu(notification))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

    End Class
End Namespace
