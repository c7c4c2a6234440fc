Imports System.Net
Imports System.Net.Http
Imports System.Web.Http

Namespace Controllers
    ''' <summary>
    ''' The route 002's uPanelGridWebObchod calls ("Test EcoSun.RAS"): it shows the answer's status and text. The answer
    ''' says whether the data environment of the DataId opens.
    ''' </summary>
    Public Class TestController
        Inherits ApiController

        ' GET api/{DataId}/test
        <Route("api/{DataId}/test")>
        Public Function GetTest(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim dp As DatoveProstredie = ApiHelper.DatoveProstredie(DataId)
                Return Request.CreateResponse(HttpStatusCode.OK, "EcoSunRAS: " & dp.DataID & " OK")
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

    End Class
End Namespace
