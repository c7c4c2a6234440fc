' Sends PDF files to a REST service, asks it for a stored document's name, downloads the
' document's content and lists the ids returned by its signedDocuments endpoint. Each public call
' builds a WebRequest on the base Url with a Basic Authorization header from Meno and Heslo and
' reads the JSON reply with System.Text.Json. Failures are reported through a ByRef error string
' and an empty or -1 result, not by throwing. A document is linked to the service by an internal
' id "TYPE|Oid": VratInternalId builds it, JePlatneInternalId checks its shape and VratDoklad maps
' it back to a record. Download calls Info first to learn the file name, so both endpoints must
' answer.
Imports System.Text
Imports System.Text.Json
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class PrinoRelPodpisovaniePDF
    ''' <summary>
    ''' One item of the JSON array posted to uploadDocument; property names are camelCase because
    ''' System.Text.Json writes them as declared by default.
    ''' </summary>
    Private Class clsJsonDocumentUpload
        Public Property documentName As String
        Public Property flowTemplateId As Long
        Public Property internalId As String
        Public Property documentData As String
    End Class

    ''' <summary>
    ''' One entry of the array the upload endpoint returns; Upload accepts only a single entry and
    ''' uses just its documentId.
    ''' </summary>
    Private Class clsJsonDocumentUploadResponse
        Public Property status As String
        Public Property timeStamp As Long
        Public Property documentId As Integer
        Public Property accessUrl As String
    End Class

    ''' <summary>
    ''' Reply of documentInfo; only documentName is read, and Info treats its absence as a failed
    ''' call. accessId is Object, so any JSON value there deserializes, as a JsonElement.
    ''' </summary>
    Private Class clsJsonDocumentInfo
        Public Property documentName As String
        Public Property accessId As Object
        Public Property history As List(Of clsJsonDocumentInfoHistory)
    End Class

    ''' <summary>
    ''' Entries of the history array; a logDate the serializer cannot read as Date makes Deserialize
    ''' throw, and Info then reports that message.
    ''' </summary>
    Private Class clsJsonDocumentInfoHistory
        Public Property logDate As Date
        Public Property logType As Integer
        Public Property note As String
    End Class

    ''' <summary>
    ''' Supplies LogDir for the upload log and TempNewGuid for downloaded files.
    ''' </summary>
    Private ReadOnly ADE As AplikaciaDataEcosun
    Private ReadOnly Url As String
    Private ReadOnly Meno As String
    Private ReadOnly Heslo As String
    ''' <summary>
    ''' Sent as flowTemplateId with every upload; JeNastavene treats a zero template id as not
    ''' configured.
    ''' </summary>
    Private ReadOnly SablonaId As Integer

    Private ReadOnly Property UrlUpload As String
        Get
            Return UrlCombine(Me.Url, "restAPI/uploadDocument")
        End Get
    End Property

    ''' <summary>
    ''' The internal id is put into the query string as given, e.g. Url "base/" and id "VE|g" give
    ''' "base/restAPI/document?internalId=VE|g".
    ''' </summary>
    Private ReadOnly Property UrlDownload(pInternalId As String) As String
        Get
            Return UrlCombine(Me.Url, $"restAPI/document?internalId={pInternalId}")
        End Get
    End Property

    Private ReadOnly Property UrlInfo(pInternalId As String) As String
        Get
            Return UrlCombine(Me.Url, $"restAPI/documentInfo?internalId={pInternalId}")
        End Get
    End Property

    Private ReadOnly Property UrlDelete As String
        Get
            Return UrlCombine(Me.Url, "restAPI/deleteDocument")
        End Get
    End Property

    Private ReadOnly Property UrlZoznamPodpisaneNestiahnute As String
        Get
            Return UrlCombine(Me.Url, "restAPI/signedDocuments")
        End Get
    End Property

    ''' <summary>
    ''' Basic credentials: Base64 of the ASCII bytes of "Meno:Heslo"; Encoding.ASCII turns
    ''' characters outside ASCII into '?' before encoding.
    ''' </summary>
    Private ReadOnly Property Overenie As String
        Get
            Return $"Basic {Convert.ToBase64String(Encoding.ASCII.GetBytes(Me.Meno & ":" & Me.Heslo))}"
        End Get
    End Property

    ''' <summary>
    ''' Joins two URL parts with exactly one slash: "a/" and "/b" give "a/b", and backslashes at the
    ''' joint are trimmed too. If one side is empty the other is returned unchanged, and two empty
    ''' sides give an empty string.
    ''' </summary>
    Private Function UrlCombine(pUrl1 As String, pUrl2 As String) As String
        If String.IsNullOrEmpty(pUrl1) AndAlso Not String.IsNullOrEmpty(pUrl2) Then Return pUrl2
        If String.IsNullOrEmpty(pUrl2) AndAlso Not String.IsNullOrEmpty(pUrl1) Then Return pUrl1
        If String.IsNullOrEmpty(pUrl1) AndAlso String.IsNullOrEmpty(pUrl2) Then Return String.Empty

        pUrl1 = pUrl1.TrimEnd("/"c, "\"c)
        pUrl2 = pUrl2.TrimStart("/"c, "\"c)

        Return String.Format("{0}/{1}", pUrl1, pUrl2)
    End Function

    ''' <summary>
    ''' Flattens an exception chain into one message, outermost first, one CRLF-separated line per
    ''' inner exception.
    ''' </summary>
    Private Function VratChybu(pChyba As Exception) As String
        If pChyba Is Nothing Then Return String.Empty

        Dim xChyba As String = pChyba.Message

        If Not pChyba.InnerException Is Nothing Then xChyba = $"{xChyba}{vbCrLf}{VratChybu(pChyba.InnerException)}"

        Return xChyba
    End Function

    ''' <summary>
    ''' Select Case on Type compares exact runtime types, so a subclass of a listed type gets "XXX",
    ''' which JePlatneInternalId later rejects. Example: a tDokladPE with Oid g yields "PE|g".
    ''' </summary>
    Private Function VratInternalId(pDoklad As tDoklad) As String
        Dim xInternalId As String

        Select Case pDoklad.GetType
            Case GetType(tDokladVE)
                xInternalId = "VE"
            Case GetType(tDokladPE)
                xInternalId = "PE"
            Case GetType(tDokladVI)
                xInternalId = "VI"
            Case GetType(tDokladPI)
                xInternalId = "PI"
            Case GetType(tDokladODPFV)
                xInternalId = "OD"
            Case GetType(tDokladOVPFD)
                xInternalId = "OV"
            Case GetType(tDokladInventura)
                xInternalId = "INV"
            Case GetType(tVyrobnyPrikaz)
                xInternalId = "VP"
            Case Else
                xInternalId = "XXX"
        End Select

        Return $"{xInternalId}|{pDoklad.Oid}"
    End Function

    ''' <summary>
    ''' Valid only with exactly one '|', a prefix from the list VratInternalId produces and a Guid
    ''' after the bar; "XXX|g" or "VE|g|x" return False. VratDoklad relies on this check before
    ''' splitting.
    ''' </summary>
    Private Function JePlatneInternalId(pInternalId As String) As Boolean
        If pInternalId.IsEmpty Then Return False
        If pInternalId.Split("|"c).Length <> 2 Then Return False
        If Not pInternalId.Split("|"c)(0).IsInList({"VE", "PE", "VI", "PI", "OD", "OV", "INV", "VP"}) Then Return False

        Dim xDokladOid As Guid
        If Not Guid.TryParse(pInternalId.Split("|"c)(1), xDokladOid) Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Null arguments become empty strings. An empty Url leaves UrlCombine returning only the
    ''' relative path, which WebRequest.Create rejects, so every call then fails with that message.
    ''' </summary>
    Public Sub New(pADE As AplikaciaDataEcosun, pUrl As String, pMeno As String, pHeslo As String, pSablonaId As Integer)
        Me.ADE = pADE
        Me.Url = If(pUrl, String.Empty)
        Me.Meno = If(pMeno, String.Empty)
        Me.Heslo = If(pHeslo, String.Empty)
        Me.SablonaId = pSablonaId
    End Sub

    ''' <summary>
    ''' Same as the path overload, with the internal id built from the document's type and Oid.
    ''' </summary>
    Public Function Upload(pCesta As String, pDoklad As tDoklad, ByRef pChyba As String) As Integer
        Return Upload(pCesta, VratInternalId(pDoklad), pChyba)
    End Function

    ''' <summary>
    ''' Returns the documentId from the service, or -1 with pChyba set. pChyba is cleared first, so
    ''' every later non-empty check means a catch block ran. Steps: read file, Base64-encode,
    ''' serialize, POST, read and deserialize the reply.
    ''' </summary>
    Public Function Upload(pCesta As String, pInternalId As String, ByRef pChyba As String) As Integer
        Dim xLogovat As New IO.FileInfo(IO.Path.Combine(Me.ADE.Cesty.LogDir, "PrinoRelUpload.log"))
        Dim xLog As New IO.StringWriter()

        ' log
        xLog.WriteLine($"{DateAndTime.Now:dd.MM.yyyy HH:mm:ss} štart uploadu PDF súboru do PrinoRel")

        ' vynulovanie chyby
        pChyba = String.Empty

        ' nastavenie súboru
        Dim xFi As New IO.FileInfo(pCesta)
        ' kontrola existencie
        If Not xFi.Exists Then
            pChyba = $"Neexistuje súbor: ""{pCesta}""!"
            Return -1
        End If

        ' vytvorenie pdf-balíka
        Dim xPdfBalik As Byte()

        ' nahranie bin-obsahu pdf-balíka
        Try
            ' The whole file is read into memory and later Base64-encoded, so the request body is
            ' about four thirds of the file size.
            xPdfBalik = IO.File.ReadAllBytes(xFi.FullName)

        Catch ex As Exception
            ' The empty array only keeps the variable assigned; the error check right after
            ' returns -1 before it is used.
            xPdfBalik = New Byte() {}
            pChyba = VratChybu(ex)

        End Try

        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return -1

        ' kontrola dĺžky súboru
        If xPdfBalik.Length = 0 Then
            ' A zero-byte file is rejected here so that no empty document is uploaded.
            pChyba = $"Súbor: ""{pCesta}"" má nulový obsah!"
            Return -1
        End If

        ' log
        xLog.WriteLine($"{DateAndTime.Now:dd.MM.yyyy HH:mm:ss} kódovanie PDF súboru")

        ' kódovanie pdf-súboru
        Dim xPdfKod As String = Convert.ToBase64String(xPdfBalik)

        ' vytvorenie listu dokumentov
        Dim xZoznamDokumentov As New List(Of clsJsonDocumentUpload)
        ' Serializes as
        ' [{"documentName":"name.pdf","flowTemplateId":n,"internalId":"VE|g","documentData":"<base64>"}];
        ' the name is the file name without its folder.
        Dim xDokument As New clsJsonDocumentUpload With {.documentName = xFi.Name,
                                                         .flowTemplateId = Me.SablonaId,
                                                         .internalId = pInternalId,
                                                         .documentData = xPdfKod}
        xZoznamDokumentov.Add(xDokument)

        ' log
        xLog.WriteLine($"{DateAndTime.Now:dd.MM.yyyy HH:mm:ss} serializácia PDF súboru")

        ' serializácia objektu do json formátu
        Dim xJson As String = JsonSerializer.Serialize(xZoznamDokumentov)

        ' vytvorenie webpožiadavky
        Dim xWebRequest As Net.WebRequest
        Try
            ' log
            xLog.WriteLine($"{DateAndTime.Now:dd.MM.yyyy HH:mm:ss} WebRequest.Create")

            xWebRequest = Net.WebRequest.Create(Me.UrlUpload)
        Catch ex As Exception
            xWebRequest = Nothing
            pChyba = VratChybu(ex)
        End Try
        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return -1
        ' kontrola vytvorenia webpožiadavky
        If xWebRequest Is Nothing Then
            pChyba = "Žiadna požiadavka!"
            Return -1
        End If

        ' nastavenie
        xWebRequest.Method = "POST"
        xWebRequest.ContentType = "application/json; charset=utf-8"
        ' The header is added through the Headers collection, so it goes out on this request
        ' whatever the WebRequest credentials are.
        xWebRequest.Headers.Add("Authorization", Me.Overenie)
        ' zapisanie do http webpožiadavky
        ' log
        xLog.WriteLine($"{DateAndTime.Now:dd.MM.yyyy HH:mm:ss} StreamWriter(Request.GetRequestStream)")
        ' StreamWriter writes UTF-8 without a BOM by default, matching the declared charset.
        ' Disposing it closes the request stream, which must happen before GetResponse.
        Using xRequestStream As New IO.StreamWriter(xWebRequest.GetRequestStream())
            xRequestStream.Write(xJson)
            xRequestStream.Flush()
        End Using

        ' vytvorenie webodpovede
        Dim xWebResponse As Net.WebResponse
        Try
            ' log
            xLog.WriteLine($"{DateAndTime.Now:dd.MM.yyyy HH:mm:ss} Request.GetResponse")

            ' GetResponse throws WebException for HTTP error statuses, so a refused upload arrives
            ' here as an exception message rather than as JSON.
            xWebResponse = xWebRequest.GetResponse
        Catch ex As Exception
            xWebResponse = Nothing
            pChyba = VratChybu(ex)
        End Try
        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return -1
        ' kontrola vytvorenia webodpovede
        If xWebResponse Is Nothing Then
            pChyba = "Žiadna odpoveď!"
            Return -1
        End If

        ' načítanie json-odpovede
        Dim xJsonOdpoved As String = String.Empty
        ' log
        xLog.WriteLine($"{DateAndTime.Now:dd.MM.yyyy HH:mm:ss} JSON odpoveď")
        Using xResponseStream As New IO.StreamReader(xWebResponse.GetResponseStream())
            xJsonOdpoved = xResponseStream.ReadToEnd
        End Using
        xWebResponse.Close()

        ' deserializácia json-odpovede
        Dim xResponse As List(Of clsJsonDocumentUploadResponse)
        ' log
        xLog.WriteLine($"{DateAndTime.Now:dd.MM.yyyy HH:mm:ss} Deserializácia odpovede")
        Try
            ' A body of JSON "null" deserializes to Nothing and is caught by the next check; an
            ' empty body makes Deserialize throw.
            xResponse = JsonSerializer.Deserialize(Of List(Of clsJsonDocumentUploadResponse))(xJsonOdpoved)
        Catch ex As Exception
            xResponse = Nothing
            pChyba = VratChybu(ex)
        End Try
        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return -1
        ' kontrola json-odpovede
        If xResponse Is Nothing Then
            pChyba = "Žiadna json odpoveď!"
            Return -1
        End If
        ' kontrola obsahu
        If xResponse.Count <> 1 Then
            ' One document was sent, so exactly one entry is expected; an empty array or several
            ' entries count as a bad reply.
            pChyba = "Json odpoveď nie je správna!"
            Return -1
        End If

        ' log
        xLog.WriteLine($"{DateAndTime.Now:dd.MM.yyyy HH:mm:ss} koniec uploadu PDF súboru do PrinoRel")

        ' log - write
        xLog.WriteLine("--------------------------------------------------------------------")
        ' The log is buffered in memory and appended to PrinoRelUpload.log only here, so a run
        ' that ends early on an error leaves no entry.
        Subory.StrToFile(xLog.ToString, xLogovat.FullName, True, "")

        ' úspešný koniec
        Return xResponse(0).documentId
    End Function

    ''' <summary>
    ''' Returns the full path of the downloaded file or an empty string with pChyba set. The file
    ''' name comes from Info's documentName, and the file goes into a new temp folder from
    ''' TempNewGuid.
    ''' </summary>
    Public Function Download(pInternalId As String, ByRef pChyba As String) As String
        ' vynulovanie chyby
        pChyba = String.Empty

        ' názov dokumentu
        Dim xInfo As String = Info(pInternalId, pChyba)
        ' kontrola načítania
        If String.IsNullOrEmpty(xInfo) Then Return String.Empty

        ' vytvorenie webpožiadavky
        Dim xWebRequest As Net.WebRequest
        Try
            xWebRequest = Net.WebRequest.Create(UrlDownload(pInternalId))
        Catch ex As Exception
            xWebRequest = Nothing
            pChyba = VratChybu(ex)
        End Try
        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return String.Empty
        ' kontrola vytvorenia webpožiadavky
        If xWebRequest Is Nothing Then
            pChyba = "Žiadna požiadavka!"
            Return String.Empty
        End If

        ' nastavenie
        xWebRequest.Method = "GET"
        xWebRequest.ContentType = "application/json; charset=utf-8"
        xWebRequest.Headers.Add("Authorization", Overenie)

        ' vytvorenie webodpovede
        Dim xWebResponse As Net.WebResponse
        Try
            xWebResponse = xWebRequest.GetResponse
        Catch ex As Exception
            xWebResponse = Nothing
            pChyba = VratChybu(ex)
        End Try
        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return String.Empty
        ' kontrola vytvorenia webodpovede
        If xWebResponse Is Nothing Then
            pChyba = "Žiadna odpoveď!"
            Return String.Empty
        End If

        ' načítanie pdf-obsahu do súboru
        Dim xZlozka As String = IO.Path.GetFullPath(Me.ADE.Cesty.TempNewGuid).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        ' FileInfo resolves "..", and Path.Combine returns a rooted second part unchanged, so the
        ' name decides where FullName really points.
        Dim xFi As New IO.FileInfo(IO.Path.Combine(xZlozka, xInfo))
        ' kontrola umiestnenia súboru v dočasnej zložke
        If Not xFi.FullName.StartsWith(xZlozka, StringComparison.OrdinalIgnoreCase) OrElse xFi.FullName.Length = xZlozka.Length Then
            ' Example: folder "T\" and name "..\a.pdf" resolve outside "T\" and fail StartsWith;
            ' an empty name leaves FullName equal to the folder, same length, and is rejected too.
            xWebResponse.Close()
            pChyba = $"Neplatný názov dokumentu: ""{xInfo}""!"
            Return String.Empty
        End If
        ' The response is copied in chunks until Read returns 0, so the size never has to be known
        ' in advance.
        Dim xStrm As IO.Stream = xWebResponse.GetResponseStream
        Dim xBuffer As Byte() = New Byte(4096) {}
        Dim xBytesRead As Integer
        ' FileMode.Create overwrites a file of the same name in that folder.
        Using xFsDest As IO.FileStream = New IO.FileStream(xFi.FullName, IO.FileMode.Create)
            Do
                xBytesRead = xStrm.Read(xBuffer, 0, xBuffer.Length)
                If xBytesRead > 0 Then xFsDest.Write(xBuffer, 0, xBytesRead)
            Loop While xBytesRead > 0
        End Using
        xWebResponse.Close()

        Return xFi.FullName
    End Function

    ''' <summary>
    ''' GET on documentInfo for the given id; returns documentName or an empty string with pChyba
    ''' set. A reply lacking documentName fails even if other fields are present.
    ''' </summary>
    Public Function Info(pInternalId As String, ByRef pChyba As String) As String
        ' vynulovanie chyby
        pChyba = String.Empty

        ' vytvorenie webpožiadavky
        Dim xWebRequest As Net.WebRequest
        Try
            xWebRequest = Net.WebRequest.Create(UrlInfo(pInternalId))
        Catch ex As Exception
            xWebRequest = Nothing
            pChyba = VratChybu(ex)
        End Try
        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return String.Empty
        ' kontrola vytvorenia webpožiadavky
        If xWebRequest Is Nothing Then
            pChyba = "Žiadna požiadavka!"
            Return String.Empty
        End If

        ' nastavenie
        xWebRequest.Method = "GET"
        xWebRequest.ContentType = "application/json; charset=utf-8"
        xWebRequest.Headers.Add("Authorization", Overenie)

        ' vytvorenie webodpovede
        Dim xWebResponse As Net.WebResponse
        Try
            xWebResponse = xWebRequest.GetResponse
        Catch ex As Exception
            xWebResponse = Nothing
            pChyba = VratChybu(ex)
        End Try
        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return String.Empty
        ' kontrola vytvorenia webodpovede
        If xWebResponse Is Nothing Then
            pChyba = "Žiadna odpoveď!"
            Return String.Empty
        End If

        ' načítanie json-odpovede
        Dim xJsonOdpoved As String = String.Empty
        Using xResponseStream As New IO.StreamReader(xWebResponse.GetResponseStream())
            xJsonOdpoved = xResponseStream.ReadToEnd
        End Using
        xWebResponse.Close()

        ' deserializácia json-odpovede
        Dim xResponse As clsJsonDocumentInfo
        Try
            xResponse = JsonSerializer.Deserialize(Of clsJsonDocumentInfo)(xJsonOdpoved)
        Catch ex As Exception
            xResponse = Nothing
            pChyba = VratChybu(ex)
        End Try
        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return String.Empty
        ' kontrola json-odpovede
        If xResponse?.documentName Is Nothing Then
            pChyba = "Žiadna json odpoveď!"
            Return String.Empty
        End If

        ' úspešný koniec
        Return xResponse.documentName
    End Function

    ''' <summary>
    ''' Returns only ids that pass JePlatneInternalId. On failure it returns an empty list with
    ''' pChyba set, so callers must check pChyba to tell a failure from an empty result.
    ''' </summary>
    Public Function ZoznamNestiahnutych(ByRef pChyba As String) As List(Of String)
        ' vynulovanie chyby
        pChyba = String.Empty

        ' vytvorenie listu
        Dim xList As New List(Of String)

        ' vytvorenie webpožiadavky
        Dim xWebRequest As Net.WebRequest
        Try
            xWebRequest = Net.WebRequest.Create(UrlZoznamPodpisaneNestiahnute)
        Catch ex As Exception
            xWebRequest = Nothing
            pChyba = VratChybu(ex)
        End Try
        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return xList
        ' kontrola vytvorenia webpožiadavky
        If xWebRequest Is Nothing Then
            pChyba = "Žiadna požiadavka!"
            Return xList
        End If

        ' nastavenie
        xWebRequest.Method = "GET"
        xWebRequest.ContentType = "application/json; charset=utf-8"
        xWebRequest.Headers.Add("Authorization", Me.Overenie)

        ' vytvorenie webodpovede
        Dim xWebResponse As Net.WebResponse
        Try
            xWebResponse = xWebRequest.GetResponse
        Catch ex As Exception
            xWebResponse = Nothing
            pChyba = VratChybu(ex)
        End Try
        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return xList
        ' kontrola vytvorenia webodpovede
        If xWebResponse Is Nothing Then
            pChyba = "Žiadna odpoveď!"
            Return xList
        End If

        ' načítanie json-odpovede
        Dim xJsonOdpoved As String = String.Empty
        Using xResponseStream As New IO.StreamReader(xWebResponse.GetResponseStream())
            xJsonOdpoved = xResponseStream.ReadToEnd
        End Using
        xWebResponse.Close()

        ' deserializácia json-odpovede
        Dim xResponse As List(Of String)
        Try
            xResponse = JsonSerializer.Deserialize(Of List(Of String))(xJsonOdpoved)
        Catch ex As Exception
            xResponse = Nothing
            pChyba = VratChybu(ex)
        End Try
        ' ukončenie zlyhania
        If Not String.IsNullOrEmpty(pChyba) Then Return xList
        ' kontrola json-odpovede
        If xResponse Is Nothing Then
            pChyba = "Žiadna json odpoveď!"
            Return xList
        End If

        ' plnenie listu doklad-oid
        For Each xItem In xResponse.Where(Function(x) JePlatneInternalId(x))
            xList.Add(xItem)
        Next

        ' úspešný koniec
        Return xList
    End Function

    ''' <summary>
    ''' Maps an internal id back to a record of the type its prefix names; an invalid id returns
    ''' Nothing. This prefix table must stay in step with VratInternalId and JePlatneInternalId.
    ''' </summary>
    Public Function VratDoklad(pInternalId As String, pUow As UnitOfWorkEcoSun) As tDoklad
        Dim xDoklad As tDoklad = Nothing

        ' After this check Guid.Parse and the index (1) cannot fail.
        If Not JePlatneInternalId(pInternalId) Then Return Nothing
        Dim xTyp As String = pInternalId.Split("|"c)(0)
        Dim xDokladOid As Guid = Guid.Parse(pInternalId.Split("|"c)(1))

        Select Case xTyp
            Case "VE" : xDoklad = pUow.FindObjectByOid(Of tDokladVE)(xDokladOid, False)
            Case "PE" : xDoklad = pUow.FindObjectByOid(Of tDokladPE)(xDokladOid, False)
            Case "VI" : xDoklad = pUow.FindObjectByOid(Of tDokladVI)(xDokladOid, False)
            Case "PI" : xDoklad = pUow.FindObjectByOid(Of tDokladPI)(xDokladOid, False)
            Case "OD" : xDoklad = pUow.FindObjectByOid(Of tDokladODPFV)(xDokladOid, False)
            Case "OV" : xDoklad = pUow.FindObjectByOid(Of tDokladOVPFD)(xDokladOid, False)
            Case "INV" : xDoklad = pUow.FindObjectByOid(Of tDokladInventura)(xDokladOid, False)
            Case "VP" : xDoklad = pUow.FindObjectByOid(Of tVyrobnyPrikaz)(xDokladOid, False)
        End Select

        Return xDoklad
    End Function

    ''' <summary>
    ''' Configured only when URL, name and password are non-empty and the template id is non-zero;
    ''' any one missing gives False.
    ''' </summary>
    Public Shared Function JeNastavene(pADE As AplikaciaDataEcosun) As Boolean
        Dim xXxxxChyba As Boolean =
            pADE.Nastavenia.Uzivatel.PrinoRelUrl.IsEmpty Or
            pADE.Nastavenia.Uzivatel.PrinoRelMeno.IsEmpty Or
            pADE.Nastavenia.Uzivatel.PrinoRelHeslo.IsEmpty Or
            pADE.Nastavenia.Uzivatel.PrinoRelSablonaId = 0

        Return Not xXxxxChyba
    End Function

    ''' <summary>
    ''' Both the configuration and the user's flag for new documents are required.
    ''' </summary>
    Public Shared Function JePriNovomDoklade(pADE As AplikaciaDataEcosun) As Boolean
        If Not JeNastavene(pADE) Then Return False
        Return pADE.Nastavenia.Uzivatel.PrinoRelAutomatNovyDoklad
    End Function

    ''' <summary>
    ''' Both the configuration and the user's automatic-run flag are required.
    ''' </summary>
    Public Shared Function JeTimer(pADE As AplikaciaDataEcosun) As Boolean
        If Not JeNastavene(pADE) Then Return False
        Return pADE.Nastavenia.Uzivatel.PrinoRelAutomat
    End Function

    ''' <summary>
    ''' Collects valid addresses from contacts whose number type has TypID 4 and MailDodaky set,
    ''' falling back to the organization's Mail only when none qualify. Example: " A " and "B" build
    ''' "A;B;", split into {"A","B"}; duplicates are kept.
    ''' </summary>
    Public Shared Function VratMailyPreDL(pOrganizacia As tOrganizacia) As String()
        ' inicializácia
        Dim xMaily As String() = {}
        Dim xMail As String
        Dim xMailovyZoznam As String = String.Empty

        ' kontrola vstupu
        If pOrganizacia Is Nothing Then Return {}

        ' úplný zoznam organizácií
        For Each xKZ In pOrganizacia.KomunikacnyZoznamAll
            ' Contacts without a number type are skipped because TypID cannot be read.
            If Not (xKZ.TypCisla Is Nothing) Then
                If xKZ.TypCisla.TypID = 4 AndAlso xKZ.MailDodaky Then
                    xMail = xKZ.Cislo.Trim
                    If Not xMail.IsEmpty Then
                        ' Each address gets a trailing ';' and the final split drops the empty
                        ' last entry.
                        If Retazce.EmailJeSpravny(xMail) Then xMailovyZoznam &= $"{xMail};"
                    End If
                End If
            End If
        Next

        ' kontrola plnenia
        If xMailovyZoznam.IsEmpty Then
            ' The fallback runs only when no contact address passed, so a single valid contact
            ' address suppresses Mail.
            If Not (pOrganizacia.Mail Is Nothing) Then
                xMail = pOrganizacia.Mail.Cislo.Trim
                If Not xMail.IsEmpty Then
                    If Retazce.EmailJeSpravny(xMail) Then xMailovyZoznam &= $"{xMail};"
                End If
            End If
        End If

        ' plnenie a vrátenie výsledku
        Return xMailovyZoznam.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
    End Function

End Class
