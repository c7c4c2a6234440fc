' Serves products of the route's DataId: the whole list, one product, all ids, products for a
' posted set of ids, stocks, parameters and pictures; it also saves a product's e-shop status.
' Every action makes its own ProductHelper. The list reads pass Guid.Empty where the item read
' passes a product id. Exceptions answer 500 with the innermost exception's message, except in
' GetImage, where any failure answers 404.
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Web.Http
Imports System.Web.Http.Description

Namespace Controllers
    Public Class ProductController
        Inherits ApiController

        ' GET api/{DataId}/products
        <Route("api/{DataId}/products")>
        Public Function GetAllProducts(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New ProductHelper(DataId)
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetProducts(Guid.Empty))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/products/5
        <Route("api/{DataId}/products/{ProductId:guid}")>
        Public Function GetProduct(ByVal DataId As String, ByVal ProductId As Guid) As HttpResponseMessage
            Try
                Dim Helper As New ProductHelper(DataId)
                Dim Products As List(Of Product) = Helper.GetProducts(ProductId)
                ' An empty list answers 404; otherwise only the first product is sent, unwrapped.
                If Products.Count = 0 Then Return Request.CreateResponse(HttpStatusCode.NotFound)
                Return Request.CreateResponse(HttpStatusCode.OK, Products(0))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ''' <summary>
        ''' No action in this controller carries a verb attribute, so Web API takes the HTTP method
        ''' from the name's prefix: this action is a GET and PutProductsByOids below is a PUT.
        ''' Renaming an action therefore changes the method it answers to.
        ''' </summary>
        <ResponseType(GetType(List(Of Guid)))>
        <Route("api/{DataId}/productids")>
        Public Function GetAllProductIds(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New ProductHelper(DataId)
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetProductOids())
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        <ResponseType(GetType(List(Of Product)))>
        <Route("api/{DataId}/productsbyids")>
        Public Function PutProductsByOids(ByVal DataId As String, <FromBody> ByVal Oids As Guid()) As HttpResponseMessage
            ' The ids come as a JSON array in the body. Nothing here, from no body or one that did
            ' not bind, answers 400 with the model state's errors or "Oids chýba". An empty array
            ' passes this check.
            If Oids Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "Oids")
            Try
                Dim Helper As New ProductHelper(DataId)
                ' The array becomes a list as the helper's third argument, beside Guid.Empty and
                ' Nothing. The resulting list is sent as is, so ids that match nothing bring no
                ' 404.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetProducts(Guid.Empty, Nothing, Oids.ToList))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/products/stocks
        <Route("api/{DataId}/products/stocks")>
        Public Function GetProductStocks(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New ProductHelper(DataId)
                ' Stocks of all products, asked for with Guid.Empty in place of a product id, as
                ' the full list read does.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetProductStocks(Guid.Empty))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' GET api/{DataId}/products/parameters
        <Route("api/{DataId}/products/parameters")>
        Public Function GetProductParameters(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New ProductHelper(DataId)
                ' Parameters of all products, with the same Guid.Empty convention as the stocks
                ' read above.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.GetProductParameters(Guid.Empty))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ' PUT api/{DataId}/products/status
        <ResponseType(GetType(Boolean))>
        <Route("api/{DataId}/products/status")>
        Public Function PutProductStatus(ByVal DataId As String, <FromBody> ByVal status As ProductEshopStatus) As HttpResponseMessage
            ' A missing or unbindable status body answers 400 before any helper is made, naming
            ' "ProductEshopStatus" when the model state holds no errors.
            If status Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "ProductEshopStatus")
            Try
                Dim Helper As New ProductHelper(DataId)
                ' The status object is passed whole. The helper's Boolean goes out with 200, and
                ' only an exception makes the answer a 500.
                Return Request.CreateResponse(HttpStatusCode.OK, Helper.UpdateProductStatus(status))
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        <Route("api/{DataId}/products/{ProductId:guid}/picture/{PictureId:guid}")>
        Public Function GetImage(ByVal DataId As String, ByVal ProductId As Guid, ByVal PictureId As Guid) As HttpResponseMessage
            Try
                Dim Helper As New ProductHelper(DataId)
                ' Item1 holds the picture's bytes and Item2 a file name. Only that name's
                ' extension picks the media type, through MimeMapping; for example, a name ending
                ' in .png gives image/png.
                Dim Content As Tuple(Of MemoryStream, String) = Helper.GetImageStream(ProductId, PictureId)
                ' A Nothing tuple and a Nothing stream both answer 404.
                If Content Is Nothing OrElse Content.Item1 Is Nothing Then Return Request.CreateResponse(HttpStatusCode.NotFound)
                Dim Response As New HttpResponseMessage(HttpStatusCode.OK)
                ' MemoryStream.ToArray copies the whole content regardless of the stream's
                ' position, so a stream left at its end still yields all its bytes.
                Response.Content = New ByteArrayContent(Content.Item1.ToArray)
                Response.Content.Headers.ContentType = ApiHelper.GetContentType(Content.Item2)
                Return Response
            Catch ex As Exception
                ' Any exception here answers 404, not 500, so to the client a failed picture read
                ' looks like a missing picture and carries no message.
                Return Request.CreateResponse(HttpStatusCode.NotFound)
            End Try
        End Function

    End Class
End Namespace
