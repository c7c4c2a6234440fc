' Answers the warehouse scanner's two reads for the route's DataId, each through a new
' DorraTixHelper. Any exception becomes a 500 with the innermost exception's message.
Imports System.Net
Imports System.Net.Http
Imports System.Web.Http

Namespace Controllers
    ''' <summary> The warehouse scanner (DorraTix): a document's rows for a device, and a product by its EAN. </summary>
    Public Class DorraTixController
        Inherits ApiController

        ' GET api/{DataId}/dorratix/document/{DocumentNumber}/{DeviceId}
        <Route("api/{DataId}/dorratix/document/{DocumentNumber}/{DeviceId}")>
        Public Function GetDocument(ByVal DataId As String, ByVal DocumentNumber As String, ByVal DeviceId As String) As HttpResponseMessage
            Try
                Dim Helper As New DorraTixHelper(DataId)
                ' DocumentNumber and DeviceId are plain route segments. The helper's result is
                ' sent with 200 as it is; unlike the EAN lookup below, there is no 404 check here,
                ' so a Nothing result still answers 200.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetDocument(DocumentNumber, DeviceId))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/dorratix/product/{EAN}
        <Route("api/{DataId}/dorratix/product/{EAN}")>
        Public Function GetProductInfo(ByVal DataId As String, ByVal EAN As String) As HttpResponseMessage
            Try
                Dim Helper As New DorraTixHelper(DataId)
                Dim Info = Helper.GetProductInfo(EAN)
                ' A Nothing result for this EAN answers 404; otherwise the helper's object is sent
                ' with 200.
                If Info Is Nothing Then Return Request.CreateResponse(HttpStatusCode.NotFound)
                Return Request.CreateResponse(HttpStatusCode.OK, Info)
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

    End Class
End Namespace
