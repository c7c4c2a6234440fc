' Sends mail through Microsoft Graph with an app-only token from the OAuth client-credentials
' flow. Posli validates a MailParam, gets the token from GetM365TokenAsync, then calls
' SendEmailWithLargeAttachmentsAsync, blocking on each task and turning any exception into the
' shared AkaChyba text. That path creates a draft in the sender's mailbox, streams each existing
' attachment into it through an upload session in fixed-size chunks, then posts the draft's send
' action, deleting the draft if any step fails. SendEmailAsync is a one-request alternative that
' embeds attachments as Base64 under a 3,000,000-byte total. The recipient helpers serve both
' paths.
Imports System.IO
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports Newtonsoft.Json

Public Class MailyMicrosoft365

    Private Shared Instancia As MailyMicrosoft365

    ''' <summary>
    ''' Holds the text of the last failure seen by Posli: the validation message or the exception
    ''' message from the token or send step. Posli writes it only on failure and never clears it.
    ''' Because it is shared, concurrent callers overwrite each other's value.
    ''' </summary>
    Public Shared Property AkaChyba As String
    Public ReadOnly Property SendSync As Boolean = True

    Public Shared Property Eml As String

    ''' <summary>
    ''' Runs three steps in order: validation, token, send. Each stops the method on failure, so a
    ''' failed token request means no Graph call is made. The caller learns the outcome only through
    ''' AkaChyba, since no exception leaves this method.
    ''' </summary>
    Public Shared Sub Posli(mailParam As MailParam, setting As MailyMicrosoft365Settings)
        ' Validuj returns a pair: Item1 says whether the parameters are usable, and Item2 carries
        ' the reason when they are not.
        Dim validationResult = mailParam.Validuj()
        If Not validationResult.Item1 Then
            AkaChyba = validationResult.Item2
            Return
        End If

        Dim accessToken As String
        Try
            ' GetAwaiter().GetResult() blocks until the task finishes and rethrows the original
            ' exception rather than an AggregateException. That keeps ex.Message meaningful for
            ' AkaChyba.
            accessToken = GetM365TokenAsync(setting).GetAwaiter.GetResult()
        Catch ex As Exception
            AkaChyba = ex.Message
            Return
        End Try

        Try
            SendEmailWithLargeAttachmentsAsync(accessToken, setting.SenderEmail, mailParam).GetAwaiter.GetResult()
        Catch ex As Exception
            AkaChyba = ex.Message
            Return
        End Try
    End Sub

    Public Shared ZapnutToEmlString As Boolean = False

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Rebuilds the attachment list and embeds every existing file as Base64, checking the running
    ''' byte total before each file is added. Null and missing entries are skipped and do not count
    ''' toward the total.
    ''' </summary>
    Private Shared Function AddPrilohy(ByVal mailParam As MailParam, ByVal emailRequest As GraphEmailRequest) As GraphEmailRequest
        emailRequest.Message.Attachments = New List(Of GraphAttachment)()
        ' This limit is in bytes, while the error text reports the total in binary megabytes.
        Const MaxDirectSendSize As Long = 3000000

        Dim totalAttachmentSize As Long = 0
        For Each prilohaInfo In mailParam.Prilohy
            If prilohaInfo IsNot Nothing AndAlso prilohaInfo.Exists Then
                totalAttachmentSize += prilohaInfo.Length

                ' Example: files of 2,000,000 and 1,500,000 bytes give a running total of
                ' 3,500,000, which exceeds the limit. The code throws before the second file is
                ' read. The message shows 3500000/1024/1024 rounded to 3.34.
                If totalAttachmentSize > MaxDirectSendSize Then
                    Dim sizeInMB = Math.Round(totalAttachmentSize / 1024 / 1024, 2)
                    Throw New Exception($"Celková veľkosť príloh ({sizeInMB} MB) presahuje povolený limit 3 MB pre priame odoslanie.")
                End If

                AddFileToAttachments(prilohaInfo.FullName, emailRequest.Message.Attachments)
            End If
        Next
        Return emailRequest
    End Function

    ''' <summary>
    ''' Replaces any existing Bcc list, skips null or empty entries and trims each address. It
    ''' returns the same request object it was given.
    ''' </summary>
    Private Shared Function AddAdresaSkrytaKopia(ByVal mailParam As MailParam, ByVal emailRequest As GraphEmailRequest) As GraphEmailRequest
        emailRequest.Message.BccRecipients = New List(Of GraphRecipient)()
        For Each bccAddress In mailParam.AdresaSkrytaKopia
            If Not String.IsNullOrEmpty(bccAddress) Then
                emailRequest.Message.BccRecipients.Add(New GraphRecipient With {
            .EmailAddress = New GraphEmailAddress With {.Address = bccAddress.Trim()}
        })
            End If
        Next
        Return emailRequest
    End Function

    ''' <summary>
    ''' Works like the Bcc helper but for Cc. The new list replaces whatever CcRecipients held
    ''' before.
    ''' </summary>
    Private Shared Function AddAdresaKopia(ByVal mailParam As MailParam, ByVal emailRequest As GraphEmailRequest) As GraphEmailRequest
        emailRequest.Message.CcRecipients = New List(Of GraphRecipient)()
        For Each cc In mailParam.AdresaKopia
            If Not String.IsNullOrEmpty(cc) Then
                emailRequest.Message.CcRecipients.Add(New GraphRecipient With {
            .EmailAddress = New GraphEmailAddress With {.Address = cc.Trim()}
        })
            End If
        Next
        Return emailRequest
    End Function

    ''' <summary>
    ''' Unlike the Cc and Bcc helpers, this appends to the ToRecipients list already on the message
    ''' instead of creating a new one, and it returns nothing.
    ''' </summary>
    Private Shared Sub AddAdresaKomu(ByVal mailParam As MailParam, ByVal emailRequest As GraphEmailRequest)
        For Each adresa In mailParam.AdresaKomu
            If Not String.IsNullOrEmpty(adresa) Then
                emailRequest.Message.ToRecipients.Add(New GraphRecipient With {
                .EmailAddress = New GraphEmailAddress With {.Address = adresa.Trim()}
            })
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads the whole file into memory. Base64 text is about four thirds the size of the raw
    ''' bytes. System.Web.MimeMapping picks the content type from the file extension only.
    ''' </summary>
    Private Shared Sub AddFileToAttachments(ByVal filePath As String, ByVal attachmentsList As List(Of GraphAttachment))
        Dim fileBytes = File.ReadAllBytes(filePath)
        Dim base64String = Convert.ToBase64String(fileBytes)
        Dim mimeType = System.Web.MimeMapping.GetMimeMapping(filePath)
        Dim fileName = Path.GetFileName(filePath)
        attachmentsList.Add(New GraphAttachment With {
        .Name = fileName,
        .ContentType = mimeType,
        .ContentBytes = base64String
    })
    End Sub

    ''' <summary>
    ''' Replaces any previous shared instance. It sets the ReadOnly SendSync through its implicit
    ''' _SendSync backing field, which the class may assign.
    ''' </summary>
    Public Shared Function Start(pSendSync As Boolean) As Boolean
        Instancia = New MailyMicrosoft365()
        Instancia._SendSync = pSendSync

        Return True
    End Function
    Public Shared Sub Koniec()
        Instancia = Nothing
    End Sub

    ''' <summary>
    ''' Uses one HttpClient carrying the bearer token for the Graph calls. The chunk uploads use
    ''' their own client inside UploadFileInChunksAsync. draftMessageId is declared outside the Try
    ''' so the Catch block can tell whether a draft exists to delete.
    ''' </summary>
    Private Shared Async Function SendEmailWithLargeAttachmentsAsync(ByVal accessToken As String, ByVal senderEmail As String, ByVal mailParam As MailParam) As Task
        Dim draftMessageId As String = String.Empty
        Using client As New HttpClient()
            client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Bearer", accessToken)

            Try
                ' Any format other than PlainText is sent as HTML.
                Dim format = If(mailParam.FormatTelo = eMailyFormatTela.PlainText, "Text", "HTML")
                Dim emailRequest As New GraphEmailRequest With {
                .SaveToSentItems = True,
                .Message = New GraphMessage With {
                    .Subject = mailParam.Predmet,
                    .Body = New GraphBody With {
                        .ContentType = format,
                        .Content = mailParam.Telo
                    }
                }
            }
                If mailParam.AdresaKomu IsNot Nothing Then AddAdresaKomu(mailParam, emailRequest)

                ' Cc and Bcc lists are created only when there is at least one input entry.
                ' Otherwise those properties are left as the request was built.
                If mailParam.AdresaKopia IsNot Nothing AndAlso mailParam.AdresaKopia.Length > 0 Then
                    emailRequest = AddAdresaKopia(mailParam, emailRequest)
                End If
                If mailParam.AdresaSkrytaKopia IsNot Nothing AndAlso mailParam.AdresaSkrytaKopia.Length > 0 Then
                    emailRequest = AddAdresaSkrytaKopia(mailParam, emailRequest)
                End If

                Dim createDraftUrl = $"https://graph.microsoft.com/v1.0/users/{senderEmail}/messages"
                ' The draft must exist first, because the attachment uploads and the final send
                ' all address it by the id returned here.
                draftMessageId = Await CreateConcept(createDraftUrl, client, emailRequest).ConfigureAwait(False)

                If mailParam.Prilohy Is Nothing = False AndAlso mailParam.Prilohy.Length > 0 Then

                    ' Files are uploaded one after another. Null or missing entries are skipped
                    ' without any error.
                    For Each fileInfo In mailParam.Prilohy
                        If fileInfo IsNot Nothing AndAlso fileInfo.Exists Then
                            Await UploadFileInChunksAsync(client, senderEmail, draftMessageId, fileInfo).ConfigureAwait(False)
                        End If
                    Next
                End If

                Dim sendDraftUrl = $"https://graph.microsoft.com/v1.0/users/{senderEmail}/messages/{draftMessageId}/send"
                ' The send action takes no body; the draft already holds every part of the
                ' message.
                Dim sendResponse = Await client.PostAsync(sendDraftUrl, Nothing).ConfigureAwait(False)

                If Not sendResponse.IsSuccessStatusCode Then
                    Dim errorContent = Await sendResponse.Content.ReadAsStringAsync().ConfigureAwait(False)
                    Throw New Exception($"Chyba pri finálnom odosielaní konceptu: {sendResponse.StatusCode} - {errorContent}")
                End If

            Catch ex As Exception
                ' VB does not allow Await inside a Catch block, so the cleanup delete blocks with
                ' Wait. Its own failure is ignored so that the original exception is the one that
                ' propagates.
                If Not String.IsNullOrEmpty(draftMessageId) Then
                    Try
                        Dim deleteUrl = $"https://graph.microsoft.com/v1.0/users/{senderEmail}/messages/{draftMessageId}"
                        client.DeleteAsync(deleteUrl).Wait()
                    Catch deleteEx As Exception
                    End Try
                End If
                ' A bare Throw rethrows the caught exception and keeps its stack trace, so Posli
                ' sees the real cause.
                Throw
            End Try

        End Using
    End Function

    ''' <summary>
    ''' Posts only the Message object, not the wrapper holding SaveToSentItems, because this
    ''' endpoint creates a message resource. It returns the id Graph assigns to the draft.
    ''' </summary>
    Private Shared Async Function CreateConcept(ByVal createDraftUrl As String, ByVal client As HttpClient, ByVal emailRequest As GraphEmailRequest) As Task(Of String)
        Dim messageJson = JsonConvert.SerializeObject(emailRequest.Message)

        Dim draftContent = New StringContent(messageJson, Encoding.UTF8, "application/json")

        Dim createDraftResponse = Await client.PostAsync(createDraftUrl, draftContent).ConfigureAwait(False)

        If Not createDraftResponse.IsSuccessStatusCode Then
            Dim error1 = Await createDraftResponse.Content.ReadAsStringAsync().ConfigureAwait(False)
            Throw New Exception($"Nepodarilo sa vytvoriť koncept správy: {createDraftResponse.StatusCode} - {error1}")
        End If

        Dim draftJson = Await createDraftResponse.Content.ReadAsStringAsync().ConfigureAwait(False)
        ' Only the id field is read from the response; every other property in the returned
        ' message is ignored.
        Dim draftObject = JsonConvert.DeserializeAnonymousType(draftJson, New With {.id = ""})
        Dim draftMessageId = draftObject.id

        Return draftMessageId
    End Function

    ''' <summary>
    ''' Opens an upload session for one file on the draft, then PUTs the file to the returned
    ''' uploadUrl in consecutive byte ranges. The uploadUrl is used through a separate HttpClient
    ''' with no Authorization header.
    ''' </summary>
    Private Shared Async Function UploadFileInChunksAsync(ByVal client As HttpClient, ByVal senderEmail As String, ByVal messageId As String, ByVal fileInfo As FileInfo) As Task
        Dim createSessionUrl = $"https://graph.microsoft.com/v1.0/users/{senderEmail}/messages/{messageId}/attachments/createUploadSession"

        Dim uploadSessionRequest As New GraphUploadSessionRequest With {
            .AttachmentItem = New GraphAttachmentItem With {
                .Name = fileInfo.Name,
                .Size = fileInfo.Length
            }
        }
        Dim sessionRequestJson = JsonConvert.SerializeObject(uploadSessionRequest)
        Dim sessionContent = New StringContent(sessionRequestJson, Encoding.UTF8, "application/json")

        Dim createSessionResponse = Await client.PostAsync(createSessionUrl, sessionContent).ConfigureAwait(False)
        If Not createSessionResponse.IsSuccessStatusCode Then
            Dim sessionError = Await createSessionResponse.Content.ReadAsStringAsync().ConfigureAwait(False)
            Throw New Exception($"Zlyhalo vytvorenie Upload Session pre súbor {fileInfo.Name}: {sessionError}")
        End If

        Dim sessionJson = Await createSessionResponse.Content.ReadAsStringAsync().ConfigureAwait(False)
        Dim sessionObject = JsonConvert.DeserializeAnonymousType(sessionJson, New With {.uploadUrl = ""})
        Dim uploadUrl = sessionObject.uploadUrl

        ' 320 × 1024 = 327,680 bytes per chunk. The one buffer is reused for every chunk, which
        ' works because each request finishes before the next read.
        Dim chunkSize = 320 * 1024
        Dim buffer = New Byte(chunkSize - 1) {}

        Using fileStream = fileInfo.OpenRead()
            Dim totalLength As Long = fileInfo.Length
            Dim bytesRead As Integer = 0
            Dim totalBytesRead As Long = 0

            Using uploadClient As New HttpClient()

                System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

                Do
                    bytesRead = Await fileStream.ReadAsync(buffer, 0, chunkSize).ConfigureAwait(False)
                    ' A read of zero bytes means the end of the file, so the loop ends after the
                    ' last partial chunk.
                    If Not bytesRead > 0 Then Exit Do
                    Dim chunkStart As Long = totalBytesRead
                    ' Example: for a 700,000-byte file the ranges are 0-327679, 327680-655359 and
                    ' 655360-699999, each sent as "/700000". The last chunk is 44,640 bytes.
                    Dim chunkEnd As Long = totalBytesRead + bytesRead - 1

                    Using contentChunk = New ByteArrayContent(buffer, 0, bytesRead)
                        contentChunk.Headers.Add("Content-Range", $"bytes {chunkStart}-{chunkEnd}/{totalLength}")
                        contentChunk.Headers.Add("Content-Length", bytesRead.ToString())

                        Using request = New HttpRequestMessage(HttpMethod.Put, uploadUrl)
                            request.Content = contentChunk

                            Dim response = Await uploadClient.SendAsync(request).ConfigureAwait(False)

                            If Not response.IsSuccessStatusCode AndAlso response.StatusCode <> Net.HttpStatusCode.Accepted Then
                                Dim error1 = Await response.Content.ReadAsStringAsync().ConfigureAwait(False)
                                Throw New Exception($"Chyba pri nahrávaní časti súboru {fileInfo.Name}: {error1}")
                            End If
                        End Using
                    End Using

                    ' The offset advances only after a chunk is accepted, so the next
                    ' Content-Range starts where this one ended.
                    totalBytesRead += bytesRead
                Loop
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Sends the whole message, attachments included, in one sendMail request. This path enforces
    ''' the 3,000,000-byte attachment cap through AddPrilohy.
    ''' </summary>
    Private Shared Async Function SendEmailAsync(ByVal accessToken As String, ByVal senderEmail As String, ByVal mailParam As MailParam) As Task
        Dim url As String = $"https://graph.microsoft.com/v1.0/users/{senderEmail}/sendMail"
        Using client As New HttpClient()
            client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Bearer", accessToken)

            Dim format = "HTML"
            If mailParam.FormatTelo = eMailyFormatTela.PlainText Then
                format = "Text"
            End If

            Dim emailRequest As New GraphEmailRequest With {
                .SaveToSentItems = True,
                .Message = New GraphMessage With {
                    .Subject = mailParam.Predmet,
                    .Body = New GraphBody With {
                        .ContentType = format,
                        .Content = mailParam.Telo
                    }
                }
            }

            If mailParam.AdresaKomu IsNot Nothing Then AddAdresaKomu(mailParam, emailRequest)

            If mailParam.AdresaKopia IsNot Nothing AndAlso mailParam.AdresaKopia.Length > 0 Then
                emailRequest = AddAdresaKopia(mailParam, emailRequest)
            End If

            If mailParam.AdresaSkrytaKopia IsNot Nothing AndAlso mailParam.AdresaSkrytaKopia.Length > 0 Then
                emailRequest = AddAdresaSkrytaKopia(mailParam, emailRequest)
            End If

            If mailParam.Prilohy IsNot Nothing AndAlso mailParam.Prilohy.Length > 0 Then
                ' AddPrilohy may throw before anything is sent; the exception passes to this
                ' method's caller.
                emailRequest = AddPrilohy(mailParam, emailRequest)
            End If
            Await Odoslanie(url, client, emailRequest).ConfigureAwait(False)

        End Using
    End Function

    ''' <summary>
    ''' Serializes the full request, including SaveToSentItems, because sendMail expects the message
    ''' wrapped together with that flag. A non-success status becomes an exception that carries the
    ''' response body.
    ''' </summary>
    Private Shared Async Function Odoslanie(ByVal sendMailUrl As String, ByVal client As HttpClient, ByVal emailRequest As GraphEmailRequest) As Task
        Dim messageJson = JsonConvert.SerializeObject(emailRequest)
        Dim content = New StringContent(messageJson, Encoding.UTF8, "application/json")
        Dim response = Await client.PostAsync(sendMailUrl, content).ConfigureAwait(False)

        If Not response.IsSuccessStatusCode Then
            Dim error1 = Await response.Content.ReadAsStringAsync().ConfigureAwait(False)
            Throw New Exception($"Chyba pri odosielaní mailu: {response.StatusCode} - {error1}")
        End If
    End Function

    ''' <summary>
    ''' Requests an app-only token for the Graph default scope from the tenant's v2.0 token endpoint
    ''' and returns only the access_token field.
    ''' </summary>
    Public Shared Async Function GetM365TokenAsync(ByVal setting As MailyMicrosoft365Settings) As Task(Of String)
        Dim tokenUrl As String = $"https://login.microsoftonline.com/{setting.TenantId}/oauth2/v2.0/token"
        Using httpClient As New HttpClient()
            Dim tokenRequestData As New Dictionary(Of String, String) From {
                {"grant_type", "client_credentials"},
                {"client_id", setting.ClientId},
                {"scope", "https://graph.microsoft.com/.default"}
            }

            ' A secret value longer than 32 characters is sent as client_secret. A null
            ' SecretValue would throw here, before any request is made.
            If setting.SecretValue.Length > 32 Then

                tokenRequestData.Add("client_secret", setting.SecretValue)
            Else

                tokenRequestData.Add("client_assertion_type", "urn:ietf:params:oauth:client-assertion-type:jwt-bearer")
                Dim clientAssertion As String = "TEST"
                tokenRequestData.Add("client_assertion", clientAssertion)
            End If
            Dim formContent As New FormUrlEncodedContent(tokenRequestData)

            Dim response As HttpResponseMessage = Await httpClient.PostAsync(tokenUrl, formContent).ConfigureAwait(False)
            ' The body is read before the status check so that a failure message can include the
            ' error JSON returned by the token endpoint.
            Dim responseJson As String = Await response.Content.ReadAsStringAsync()
            If Not response.IsSuccessStatusCode Then
                Throw New Exception($"Nepodarilo sa overiť token: {responseJson}")
            End If

            ' If access_token is missing from a successful response, the empty template value or
            ' Nothing is returned and the failure only appears on the Graph calls that follow.
            Dim tokenData = JsonConvert.DeserializeAnonymousType(responseJson, New With {.access_token = ""})

            Return tokenData.access_token
        End Using
    End Function
End Class
