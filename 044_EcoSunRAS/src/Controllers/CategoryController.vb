' Serves the category list and a single category of the data environment named by the DataId
' segment of the route. Both actions create a CategoryHelper per request and call the same
' GetCategories: Guid.Empty for the whole list, the route's id for one category. Any exception
' becomes a 500 carrying the innermost exception's message.
Imports System.Net
Imports System.Net.Http
Imports System.Web.Http

Namespace Controllers
    Public Class CategoryController
        Inherits ApiController

        ' GET api/{DataId}/categories
        <Route("api/{DataId}/categories")>
        Public Function GetAllCategories(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New CategoryHelper(DataId)
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetCategories(Guid.Empty))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/categories/5
        <Route("api/{DataId}/categories/{CategoryId:guid}")>
        Public Function GetCategory(ByVal DataId As String, ByVal CategoryId As Guid) As HttpResponseMessage
            Try
                Dim Helper As New CategoryHelper(DataId)
                Dim Categories As List(Of Category) = Helper.GetCategories(CategoryId)
                ' An empty list means the id matched nothing, so the answer is 404; otherwise only
                ' the first element is sent, unwrapped from the list.
                If Categories.Count = 0 Then Return Request.CreateResponse(HttpStatusCode.NotFound)
                Return Request.CreateResponse(HttpStatusCode.OK, Categories(0))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

    End Class
End Namespace
