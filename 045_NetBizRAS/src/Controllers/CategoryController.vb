' Exposes read-only category endpoints for the data set chosen by the DataId route segment,
' building a CategoryHelper from it on each request and returning its categories or a picture of
' one.
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Web
Imports System.Web.Http
Imports Newtonsoft.Json

Namespace Controllers
    Public Class CategoryController
        Inherits ApiController

        ' GET api/{DataId}/categories
        <Route("api/{DataId}/categories")>
        Public Function GetAllCCategories(ByVal DataId As String) As List(Of Category)
            Dim Helper As New CategoryHelper(DataId)
            Return Helper.GetCategories(Guid.Empty)
        End Function

        ' GET api/{DataId}/categories/5
        <Route("api/{DataId}/categories/{CategoryId}")>
        Public Function GetCustomer(ByVal DataId As String, ByVal CategoryId As String) As Category
            Dim Helper As New CategoryHelper(DataId)
            ' Guid.Parse throws on text that is not a GUID, and with no handler here the exception
            ' leaves the action.
            Dim Oid As Guid = Guid.Parse(CategoryId)
            Dim Category As List(Of Category) = Helper.GetCategories(Oid)
            ' GetCategories returns a list even for a single id; an empty list maps to Nothing,
            ' and otherwise only the first entry is returned.
            If Category.Count = 0 Then Return Nothing
            Return Category(0)
        End Function

        <Route("api/{DataId}/categories/{CategoryId}/picture/{PictureId}")>
        Public Function GetImage(ByVal DataId As String, ByVal CategoryId As String, ByVal PictureId As String) As HttpResponseMessage
            Dim Helper As New CategoryHelper(DataId)
            Dim Oid As Guid = Guid.Parse(CategoryId)
            Dim Content As MemoryStream = Helper.GetImageStream(Oid, Guid.Parse(PictureId))
            Dim Response As New HttpResponseMessage(HttpStatusCode.OK)
            ' The whole stream is copied into a byte array and always labelled image/jpeg.
            Response.Content = New ByteArrayContent(Content.ToArray)
            Response.Content.Headers.ContentType = New MediaTypeHeaderValue("image/jpeg")
            Return Response
        End Function
    End Class
End Namespace
