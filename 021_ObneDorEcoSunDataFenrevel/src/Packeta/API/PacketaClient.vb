' Wraps an XML-over-HTTP REST API for creating shipments, reading their status and courier
' numbers, and fetching label PDFs. Each public method builds a request model that carries the
' stored API password and passes it to Execute. Execute serializes the model with XmlSerializer,
' posts it and returns the raw response text. The method then parses that text into a generic
' Response and maps it to a DataResult. Transport failures and non-success status codes surface as
' Execute's error message, while API-level errors come from the parsed response. One HttpClient,
' built in the constructor, is shared by every call.
Imports System.IO
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports System.Xml.Serialization
Imports ObneDor.EcoSun.Data.Fenrevel.Packeta.API.Models
Imports ObneDor.Fw.Base

Namespace Packeta.API

Public Class PacketaClient
    ''' <summary>
    ''' Sets up the shared HttpClient with a fixed base address so Execute can post to the relative
    ''' path "api/rest", and asks for XML replies through the Accept header.
    ''' </summary>
    Public Sub New(Optional apiPassword As String = "YOUR_API_PASSWORD", Optional logFolder As String = "")
        Me.apiPassword = apiPassword
        Me.logFolder = logFolder
        httpClient = New Net.Http.HttpClient() With {
            .BaseAddress = New Uri("https://www.zasilkovna.cz/")
        }
        With httpClient.DefaultRequestHeaders
            .Accept.Clear()
            .Accept.Add(New System.Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/xml"))
        End With
    End Sub
    Private ReadOnly httpClient As Net.Http.HttpClient
    Private ReadOnly apiPassword As String
    Private ReadOnly logFolder As String
    ''' <summary>
    ''' Reports true whenever a non-empty password was supplied; it does not check that the password
    ''' is accepted by the server.
    ''' </summary>
    Public ReadOnly Property CanExecute As Boolean
        Get
            Return Not String.IsNullOrEmpty(apiPassword)
        End Get
    End Property
    ''' <summary>
    ''' Returns the courier label as PDF bytes in "A6 on A6" format. A successful response carries
    ''' the PDF as a Base64 string in Result, which is decoded here.
    ''' </summary>
    Public Async Function GetPacketCourierLabelPdfAsync(packetId As ULong, courierNumber As String) As Task(Of DataResult(Of Byte()))
        Dim pdfData = New PacketCourierLabelPdf With {.ApiPassword = apiPassword,
                                                      .PacketId = packetId,
                                                      .CourierNumber = courierNumber,
                                                      .Format = "A6 on A6"}
        Dim r1 = Await Me.Execute(pdfData)
        If r1.HaveData Then
            ' Parsing and Base64 decoding run outside Execute's Try block, so malformed XML or
            ' Base64 raises an exception to the caller instead of producing an error result.
            Dim r = ToResult(Of String, Object)(r1.Data)
            If r.HaveData Then
                Return DataResult(Of Byte()).Create(Convert.FromBase64String(r.Result))
            Else
                Return DataResult(Of Byte()).CreateWithErrorMessage(r.ErrorDescription)
            End If
        Else
            Return DataResult(Of Byte()).CreateWithErrorMessage(r1.ErrorMessage)
        End If
    End Function
    ''' <summary>
    ''' Reports UTF-8 as its encoding, so the XML declaration that XmlSerializer writes says utf-8
    ''' rather than the utf-16 that StringWriter would report. This matches the UTF-8 StringContent
    ''' in Execute.
    ''' </summary>
    Private Class UTf8StringWriter
        Inherits StringWriter
        Public Overrides ReadOnly Property Encoding As Encoding
            Get
                Return System.Text.Encoding.UTF8
            End Get
        End Property
    End Class
    Private Shared Function ToXml(Of T)(data As T) As String
        Dim serializer = New XmlSerializer(GetType(T))
        Using strWriter = New UTf8StringWriter
            serializer.Serialize(strWriter, data)
            Return strWriter.ToString
        End Using
    End Function
    Private Shared Function OfXml(Of T)(xmlData As String) As T
        Dim serializer = New XmlSerializer(GetType(T))
        Using reader = New StringReader(xmlData)
            Return CType(serializer.Deserialize(reader), T)
        End Using
    End Function
    ''' <summary>
    ''' Every reply is read as a Response(Of T, E), where T is the success payload type and E is the
    ''' fault detail type.
    ''' </summary>
    Private Shared Function ToResult(Of T, E)(xmlData As String) As Response(Of T, E)
        Return OfXml(Of Response(Of T, E))(xmlData)
    End Function
    Private Shared Function ToCorrectExportXml(xmlData As String) As String
        Dim s = xmlData.IndexOf("<export")
        Dim e = xmlData.IndexOf(""">", s)
        Dim sd = xmlData.Substring(s, e - s + 2)
        Dim ns = "<export xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">"
        Return xmlData.Replace(sd, ns)
    End Function
    ''' <summary>
    ''' Writes a payload only when logFolder is set. With the folder "logs" and dataOf "request",
    ''' the target is logs\Packeta_API_request.txt, so each kind of payload always goes to the same
    ''' file name.
    ''' </summary>
    Private Sub LogData(apiData As String, dataOf As String)
        If logFolder.IsNotEmpty Then StrToFile(apiData, IO.Path.Combine(logFolder, String.Format("Packeta_API_{0}.txt", dataOf)))
    End Sub
    ''' <summary>
    ''' Shared transport step for all requests. Any exception, including one from serialization, is
    ''' turned into an error result, so callers only need to check HaveData.
    ''' </summary>
    Private Async Function Execute(Of P)(data As P) As Task(Of DataResult(Of String))
        Try
            Dim xmlData = ToXml(data)
            LogData(xmlData, "request")
            Dim message = Await httpClient.PostAsync("api/rest",
                                                     New StringContent(xmlData, Encoding.UTF8, "application/xml"))
            ' A non-success HTTP status returns only the reason phrase, and the response body is
            ' neither read nor logged.
            If message.IsSuccessStatusCode Then
                Dim responseText = Await message.Content.ReadAsStringAsync
                LogData(responseText, "response")
                Return DataResult(Of String).Create(responseText)
            Else
                Return DataResult(Of String).CreateWithErrorMessage(message.ReasonPhrase)
            End If
        Catch ex As Exception
            Return DataResult(Of String).CreateWithErrorMessage(ex)
        End Try
    End Function
    ''' <summary>
    ''' Differs from the other calls by declaring ErrorDetailFaultAttributes as the fault type. On
    ''' failure, the error message is built from the fault's attributes rather than from
    ''' ErrorDescription.
    ''' </summary>
    Public Async Function CreatePacketAsync(packet As PacketAttributes) As Task(Of DataResult(Of PacketIdResult))
        Dim pd = New CreatePacket With {.ApiPassword = apiPassword, .PacketAttributes = packet}
        Dim r1 = Await Me.Execute(pd)
        If r1.HaveData Then
            Dim r = ToResult(Of PacketIdResult, ErrorDetailFaultAttributes)(r1.Data)
            If r.HaveData Then
                Return DataResult(Of PacketIdResult).Create(r.Result)
            Else
                Return DataResultExtensions.CreateWithErrorMessage(Of PacketIdResult)(r.ErrorDetail.Attributes)
            End If
        Else
            Return DataResult(Of PacketIdResult).CreateWithErrorMessage(r1.ErrorMessage)
        End If
    End Function
    ''' <summary>
    ''' Returns the packet's current status record, or the API's error description when the reply
    ''' has no data.
    ''' </summary>
    Public Async Function GetPacketStatusAsync(packetId As ULong) As Task(Of DataResult(Of CurrentStatusRecord))
        Dim pdfData = New PacketStatus With {.ApiPassword = apiPassword, .PacketId = packetId}
        Dim r1 = Await Me.Execute(pdfData)
        If r1.HaveData Then
            Dim r = ToResult(Of CurrentStatusRecord, Object)(r1.Data)
            If r.HaveData Then
                Return DataResult(Of CurrentStatusRecord).Create(r.Result)
            Else
                Return DataResult(Of CurrentStatusRecord).CreateWithErrorMessage(r.ErrorDescription)
            End If
        Else
            Return DataResult(Of CurrentStatusRecord).CreateWithErrorMessage(r1.ErrorMessage)
        End If
    End Function
    Public Async Function GetPacketCourierNumberAsync(packetId As ULong) As Task(Of DataResult(Of String))
        Dim pdfData = New PacketCourierNumber With {.ApiPassword = apiPassword, .PacketId = packetId}
        Dim r1 = Await Me.Execute(pdfData)
        If r1.HaveData Then
            Dim r = ToResult(Of String, Object)(r1.Data)
            If r.HaveData Then
                Return DataResult(Of String).Create(r.Result)
            Else
                Return DataResult(Of String).CreateWithErrorMessage(r.ErrorDescription)
            End If
        Else
            Return DataResult(Of String).CreateWithErrorMessage(r1.ErrorMessage)
        End If
    End Function
    ''' <summary>
    ''' Same flow as the courier label, but the request has no courier number and uses offset 0. The
    ''' offset presumably selects the starting label position on the page.
    ''' </summary>
    Public Async Function GetPacketLabelPdfAsync(packetId As ULong) As Task(Of DataResult(Of Byte()))
        Dim pdfData = New PacketLabelPdf With {.ApiPassword = apiPassword, .PacketId = packetId, .Format = "A6 on A6", .Offset = 0}
        Dim r1 = Await Me.Execute(pdfData)
        If r1.HaveData Then
            Dim r = ToResult(Of String, Object)(r1.Data)
            If r.HaveData Then
                Return DataResult(Of Byte()).Create(Convert.FromBase64String(r.Result))
            Else
                Return DataResult(Of Byte()).CreateWithErrorMessage(r.ErrorDescription)
            End If
        Else
            Return DataResult(Of Byte()).CreateWithErrorMessage(r1.ErrorMessage)
        End If
    End Function
End Class
End Namespace
