Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Web.Hosting
Imports System.Web.Http
Imports System.Web.Http.ModelBinding

''' <summary>
''' What the controllers and helpers share: the data environment of a DataId (its configuration is the file
''' App_Data/&lt;DataId&gt;.xml, read once and kept with the environment), and the answers for a missing body or a failed call.
''' </summary>
Public NotInheritable Class ApiHelper

    Private Shared ReadOnly Prostredia As New Dictionary(Of String, DatoveProstredie)(StringComparer.OrdinalIgnoreCase)

    Public Shared Function DatoveProstredie(DataId As String) As DatoveProstredie
        SyncLock Prostredia
            Dim dp As DatoveProstredie = Nothing
            If Not Prostredia.TryGetValue(DataId, dp) Then
                Dim cs As New DataConfiguration With {.Subor = HostingEnvironment.MapPath("~/App_Data/" & DataId & ".xml")}
                If Not File.Exists(cs.Subor) Then Throw New ArgumentException("Neznáme DataId: " & DataId)
                cs.Nacitaj()
                dp = New DatoveProstredie(cs, DataId)
                Prostredia.Add(DataId, dp)
            End If
            Return dp
        End SyncLock
    End Function

    ''' <summary> The answer for a body that did not bind: 400 with the model state's errors, or naming what is missing. </summary>
    Public Shared Function GetErrors(ModelState As ModelStateDictionary, Request As HttpRequestMessage, Nazov As String) As HttpResponseMessage
        If Not ModelState.IsValid Then Return Request.CreateErrorResponse(HttpStatusCode.BadRequest, ModelState)
        Return Request.CreateErrorResponse(HttpStatusCode.BadRequest, Nazov & " chýba")
    End Function

    Public Shared Function GetErrorResponse(Controller As ApiController, ex As Exception) As HttpResponseMessage
        Return Controller.Request.CreateErrorResponse(HttpStatusCode.InternalServerError, ex.GetBaseException().Message)
    End Function

    ''' <summary> The answer for a helper's write: 200 with what was written, or 400 with the helper's error (code and message). </summary>
    Public Shared Function GetWriteResponse(Of T)(Controller As ApiController, Vysledok As Tuple(Of T, ErrorResult)) As HttpResponseMessage
        If Vysledok.Item2 Is Nothing OrElse Vysledok.Item2.ErrorCode = eErrorCode.OK Then
            Return Controller.Request.CreateResponse(HttpStatusCode.OK, Vysledok.Item1)
        End If
        Return Controller.Request.CreateResponse(HttpStatusCode.BadRequest, Vysledok.Item2)
    End Function

    ''' <summary> The media type of a document by its file name's extension. </summary>
    Public Shared Function GetContentType(Subor As String) As MediaTypeHeaderValue
        Return New MediaTypeHeaderValue(System.Web.MimeMapping.GetMimeMapping(Subor))
    End Function

End Class
