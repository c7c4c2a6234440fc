' Serves product lists, product ids, lookups by id set, pictures and attached documents for the
' data set named by DataId. List and lookup actions come in two forms, one using ProductHelper and
' a v2 form using ProductHelperV2, and the test routes only forward to other actions. List actions
' pass any exception to ApiHelper.GetErrorResponse, while the picture and document actions answer
' 404 for failures inside their Try blocks. File content is buffered into a byte array before it
' is sent.
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Web
Imports System.Web.Http
Imports System.Web.Http.Description

Namespace Controllers
    Partial Public Class ProductController
        Inherits ApiController

        ''' <summary>
        ''' Passes Nothing as the id filter, unlike the by-ids actions, which pass a list.
        ''' </summary>
        <Route("api/{DataId}/products")>
        Public Function GetAllProducts(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New ProductHelper(DataId)
                Dim Products As List(Of Product) = Helper.GetProducts(Guid.Empty, Nothing)
                Return Request.CreateResponse(HttpStatusCode.OK, Products)
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ''' <summary>
        ''' Same shape as GetAllProducts; only the helper type differs, so any difference in output
        ''' comes from ProductHelperV2.
        ''' </summary>
        <Route("api/{DataId}/v2/products")>
        Public Function GetAllProductsV2(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New ProductHelperV2(DataId)
                Dim Products As List(Of Product) = Helper.GetProducts(Guid.Empty, Nothing)
                Return Request.CreateResponse(HttpStatusCode.OK, Products)
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        ''' <summary>
        ''' A test route with no logic of its own; its response is exactly that of GetAllProductsV2.
        ''' </summary>
        <Route("api/{DataId}/test/products")>
        Public Function GetAllProductsTest(ByVal DataId As String) As HttpResponseMessage
            Return GetAllProductsV2(DataId)
        End Function

        ''' <summary>
        ''' ResponseType documents the list of GUIDs for the help page because the method itself
        ''' returns HttpResponseMessage.
        ''' </summary>
        <ResponseType(GetType(List(Of Guid)))>
        <Route("api/{DataId}/productids")>
        Public Function GetAllProductIds(ByVal DataId As String) As HttpResponseMessage
            Try
                Dim Helper As New ProductHelper(DataId)
                Dim Oids As List(Of Guid) = Helper.GetProductOids
                Return Request.CreateResponse(HttpStatusCode.OK, Oids)
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        <ResponseType(GetType(List(Of Product)))>
        <Route("api/{DataId}/productsbyids")>
        Public Function PutProductsByOids(ByVal DataId As String, <FromBody> ByVal Oids As Guid()) As HttpResponseMessage
            ' A missing or unbindable body is answered from ModelState under the key Oids before
            ' the Try, so no helper is built; an empty array still reaches GetProducts.
            If Oids Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "Oids")
            Try
                Dim Helper As New ProductHelper(DataId)
                ' The array is turned into a list for the helper's filter argument.
                Dim Products As List(Of Product) = Helper.GetProducts(Guid.Empty, Oids.ToList)
                Return Request.CreateResponse(HttpStatusCode.OK, Products)
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        <ResponseType(GetType(List(Of Product)))>
        <Route("api/{DataId}/v2/productsbyids")>
        Public Function PutProductsByOidsV2(ByVal DataId As String, <FromBody> ByVal Oids As Guid()) As HttpResponseMessage
            If Oids Is Nothing Then Return ApiHelper.GetErrors(ModelState, Request, "Oids")
            Try
                Dim Helper As New ProductHelperV2(DataId)
                Dim Products As List(Of Product) = Helper.GetProducts(Guid.Empty, Oids.ToList)
                Return Request.CreateResponse(HttpStatusCode.OK, Products)
            Catch ex As Exception
                Return ApiHelper.GetErrorResponse(Me, ex)
            End Try
        End Function

        <ResponseType(GetType(List(Of Product)))>
        <Route("api/{DataId}/test/productsbyids")>
        Public Function PutProductsByOidsTest(ByVal DataId As String, <FromBody> ByVal Oids As Guid()) As HttpResponseMessage
            ' Forwards unchanged, so null-body handling and error responses are those of
            ' PutProductsByOidsV2.
            Return PutProductsByOidsV2(DataId, Oids)
        End Function

        ''' <summary>
        ''' Forwards to GetProductV2 of this partial class with the same arguments.
        ''' </summary>
        <Route("api/{DataId}/test/products/{ProductId}")>
        Public Function GetProductTest(ByVal DataId As String, ByVal ProductId As String) As HttpResponseMessage
            Return GetProductV2(DataId, ProductId)
        End Function

        <Route("api/{DataId}/products/{ProductId}/picture/{PictureId}")>
        Public Function GetImage(ByVal DataId As String, ByVal ProductId As String, ByVal PictureId As String) As HttpResponseMessage
            ' Helper creation and parsing ProductId sit outside the Try, so their exceptions
            ' propagate; a bad PictureId or a failing GetImageStream inside it gives 404 instead.
            Dim Helper As New ProductHelper(DataId)
            Dim Oid As Guid = Guid.Parse(ProductId)
            Try
                Dim Content As MemoryStream = Helper.GetImageStream(Oid, Guid.Parse(PictureId))
                Dim Response As New HttpResponseMessage(HttpStatusCode.OK)
                Response.Content = New ByteArrayContent(Content.ToArray)
                ' The content type is fixed to image/jpeg whatever the stored bytes are.
                Response.Content.Headers.ContentType = New MediaTypeHeaderValue("image/jpeg")
                Return Response
            Catch ex As Exception
                Return Request.CreateResponse(HttpStatusCode.NotFound)
            End Try
        End Function

        <Route("api/{DataId}/products/{ProductId}/document/{DocumentId}")>
        Public Function GetDocument(ByVal DataId As String, ByVal ProductId As String, ByVal DocumentId As String) As HttpResponseMessage
            Dim Helper As New ProductHelper(DataId)
            Dim Oid As Guid = Guid.Parse(ProductId)
            Try
                ' Item1 holds the file bytes and Item2 the value that ApiHelper.GetContentType
                ' turns into the response content type.
                Dim Content As Tuple(Of MemoryStream, String) = Helper.GetDocStream(Oid, Guid.Parse(DocumentId))
                Dim Response As New HttpResponseMessage(HttpStatusCode.OK)
                Response.Content = New ByteArrayContent(Content.Item1.ToArray)
                Response.Content.Headers.ContentType = ApiHelper.GetContentType(Content.Item2)
                Return Response
            Catch ex As Exception
                ' Any failure inside the Try, including a non-GUID DocumentId, becomes a 404
                ' response with no content.
                Return Request.CreateResponse(HttpStatusCode.NotFound)
            End Try
        End Function


    End Class

End Namespace
