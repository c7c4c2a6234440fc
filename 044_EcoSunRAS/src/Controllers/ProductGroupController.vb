' Serves the product groups of one DataId's data as JSON. Each action builds its own
' ProductGroupHelper for the DataId and asks GetProductGroups for groups: it passes Guid.Empty for
' the list and the route's id for a single group. Any exception is handed to
' ApiHelper.GetErrorResponse, so a failure becomes an error answer instead of escaping the action.
Imports System.Net
Imports System.Net.Http
Imports System.Web.Http

Namespace Controllers
    Public Class ProductGroupController
        Inherits ApiController

        ' GET api/{DataId}/productgroups
        <Route("api/{DataId}/productgroups")>
        Public Function GetAllProductGroups(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New ProductGroupHelper(DataId)
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetProductGroups(Guid.Empty))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/productgroups/5
        <Route("api/{DataId}/productgroups/{ProductGroupId:guid}")>
        Public Function GetProductGroup(ByVal DataId As String, ByVal ProductGroupId As Guid) As HttpResponseMessage
            Try
                Dim Helper As New ProductGroupHelper(DataId)
                Dim Groups As List(Of ProductGroup) = Helper.GetProductGroups(ProductGroupId)
                ' An empty list means the id matched no group in this DataId's data, which is
                ' answered as 404 with no body. When more than one group comes back, only the
                ' first is returned.
                If Groups.Count = 0 Then Return Request.CreateResponse(HttpStatusCode.NotFound)
                Return Request.CreateResponse(HttpStatusCode.OK, Groups(0))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

    End Class
End Namespace
