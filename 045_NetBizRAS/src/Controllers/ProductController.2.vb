' Adds the v2 single-product lookup to ProductController. It parses the string id into a Guid,
' asks ProductHelperV2.GetProducts for the matching products, and answers with the first one.
Imports System.Net
Imports System.Net.Http
Imports System.Web.Http

Namespace Controllers
    Partial Public Class ProductController

        ''' <summary> One product as the v2 list gives it; 404 when the id names none. </summary>
        Public Function GetProductV2(ByVal DataId As String, ByVal ProductId As String) As HttpResponseMessage
            Try
                Dim Helper As New ProductHelperV2(DataId)
                ' A malformed ProductId makes Guid.Parse throw FormatException, and the Catch
                ' turns that into an error response rather than a 400.
                Dim Products As List(Of Product) = Helper.GetProducts(Guid.Parse(ProductId), Nothing)
                If Products.Count = 0 Then Return Request.CreateResponse(HttpStatusCode.NotFound)
                Return Request.CreateResponse(HttpStatusCode.OK, Products(0))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

    End Class
End Namespace
