' Takes a quote in the body and saves it through OfferHelper.UlozCenovuPonuku for the route's
' DataId. A missing body answers 400 before any helper is made. The helper's result becomes 200
' with what was written or 400 with its error, and an exception becomes 500.
Imports System.Net
Imports System.Net.Http
Imports System.Web.Http
Imports System.Web.Http.Description

Namespace Controllers
    Public Class OfferController
        Inherits ApiController

        ' PUT api/{DataId}/offer
        <ResponseType(GetType(OfferWriteResult))>
        <Route("api/{DataId}/offer")>
        Public Function PutOffer(ByVal DataId As String, <FromBody> ByVal offer As Offer) As HttpResponseMessage
            If offer Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "Offer")
            Try
                Dim Helper As New OfferHelper(DataId)
                Return ApiHelper.GetWriteResponse(Me, Helper.UlozCenovuPonuku(offer))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

    End Class
End Namespace
