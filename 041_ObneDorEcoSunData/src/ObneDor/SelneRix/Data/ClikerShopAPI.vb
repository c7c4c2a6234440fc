' Builds XML product feeds made of SHOP/SHOPITEM elements, packs an XML document into a ZIP held
' in memory, and sends form-encoded POST requests to the shop's HTTP API. Every request goes
' through the one HttpClient created in the constructor, and its default headers are reset before
' each call. Failures are turned into a message string and written to the logger instead of being
' thrown. Callers get tuples back, so they must check the error text before using the data.
Imports ObneDor.EcoSun.Data
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports System.IO
Imports DevExpress.Compression
Imports ObneDor.Fw.Data
Imports System.Xml.Linq
Imports System.Xml


Namespace Global.ObneDor.EcoSun.Data
Public Class ClikerShopAPI

    ''' <summary>
    ''' Name passed to the logger factory by both constructors, so every instance logs under the
    ''' same name.
    ''' </summary>
    Private Const logFileName As String = "APIClickEshop"
    Private ReadOnly Property ADE As AplikaciaDataSelnerix
    ''' <summary>
    ''' Created once per instance and reused by every request method; because request headers are
    ''' set on its defaults, they are shared by all calls on the same instance.
    ''' </summary>
    Private ReadOnly Property Client As HttpClient
    Private myLogger As ILogger

    Public Sub New(ByVal pADE As AplikaciaDataSelnerix, ByVal pUrl As String, ByVal pToken As String)
        ADE = pADE
        Client = New HttpClient()
        myLogger = Logger.GetLogger(ADE, logFileName, False, True, True, "txt", "")
    End Sub

    Public Sub New(ByVal pADE As AplikaciaDataSelnerix)
        ADE = pADE
        Client = New HttpClient()
        myLogger = Logger.GetLogger(ADE, logFileName, False, True, True, "txt", "")

    End Sub

    ''' <summary>
    ''' Builds a one-item feed: a SHOP root with a single SHOPITEM whose children hold fixed text,
    ''' with VAT always "20". When karta is Nothing the If yields Nothing, which XElement ignores as
    ''' content, so the item has no name attribute; otherwise the attribute value is the text form
    ''' of the card object. With no declared return type the function returns Object, so callers
    ''' must cast to XDocument.
    ''' </summary>
    Private Function VytvorenieXMLClickShop(ByVal karta As tKarta)

        Dim xmlDoc As XDocument = New XDocument(New XDeclaration("1.0", "UTF-8", Nothing))
        xmlDoc.Add(
        New XElement("SHOP",
            New XElement("SHOPITEM",
                If(karta Is Nothing, Nothing, New XAttribute("name", karta)),
                New XElement("PRODUCTNO", ""),
                New XElement("EAN", ""),
                New XElement("PRODUCTNAME", ""),
                New XElement("CATEGORYTEXT", ""),
                New XElement("DESCRIPTION", "CDATA"),
                New XElement("IMGURL", "CDATA"),
                New XElement("PRICE_VAT", ""),
                New XElement("VAT", "20"),
                New XElement("MANUFACTURER", ""),
                New XElement("STOCK", ""),
                New XElement("AVAILABILITY", "")
        )))

        Return xmlDoc

    End Function

    ''' <summary>
    ''' Flat holder for one feed item, one property per SHOPITEM child element plus Name for the
    ''' item attribute.
    ''' </summary>
    Public Class ShopImportItemClickEshop
        Public Property Name As String
        Public Property ProductNo As String
        Public Property Ean As String
        Public Property ProductName As String
        Public Property CategoryText As String
        Public Property Description As String
        Public Property ImgUrl As String
        Public Property PriceVat As Decimal
        Public Property Vat As Decimal
        Public Property Manufacturer As String
        Public Property Stock As Integer
        Public Property Availability As String
    End Class

    ''' <summary>
    ''' Builds the multi-item feed: the LINQ query yields one SHOPITEM per card in karty, in
    ''' collection order, and XElement expands that sequence into children of SHOP. An empty
    ''' collection gives an empty SHOP element. DESCRIPTION and IMGURL are wrapped in XCData, so
    ''' markup inside them is written as is instead of being escaped.
    ''' </summary>
    Private Function VytvorenieXMLCollectionClickShop(ByVal karty As XPCollectionSun(Of tKarta)) As XDocument

        Dim xmlDoc As XDocument = New XDocument(New XDeclaration("1.0", "UTF-8", Nothing))
        xmlDoc.Add(
            New XElement("SHOP",
                From karta In karty
            Select New XElement("SHOPITEM",
                New XElement("PRODUCTNO", ""),
                New XElement("EAN", ""),
                New XElement("PRODUCTNAME", ""),
                New XElement("CATEGORYTEXT", ""),
                New XElement("DESCRIPTION", New XCData("<%= karta.Description %>")),
                New XElement("IMGURL", New XCData("<%= karta.ImageUrl %>")),
                New XElement("PRICE_VAT", ""),
                New XElement("VAT", ""),
                New XElement("MANUFACTURER", ""),
                New XElement("STOCK", ""),
                New XElement("AVAILABILITY", "")
        )))

        Return xmlDoc

    End Function

    ''' <summary>
    ''' Serializes doc to UTF-8 and returns it as a ZIP in memory, together with the name to offer
    ''' for download. With the defaults, the archive holds a single entry shop.xml and the returned
    ''' name is ClickShopExport.zip.
    ''' </summary>
    Private Function VytvorZipXDocument(doc As XDocument,
                                         Optional entryName As String = "shop.xml",
                                         Optional zipFileName As String = "ClickShopExport.zip") _
        As (bytes As Byte(), downloadName As String)

        ' XML -> bytes (UTF-8 bez BOM)
        Dim ms As New MemoryStream()
        ' Without a BOM the first bytes of the entry are the XML declaration itself; Indent only
        ' adds whitespace and does not change content.
        Dim xmlSettings = New XmlWriterSettings() With {
            .Encoding = New UTF8Encoding(encoderShouldEmitUTF8Identifier:=False),
            .Indent = True,
            .OmitXmlDeclaration = False
        }
        ' Disposing the writer flushes it into ms; by default XmlWriter leaves the underlying
        ' stream open, which ms still needs afterwards.
        Using xmlWriter = System.Xml.XmlWriter.Create(ms, xmlSettings)
            doc.Save(xmlWriter)
        End Using
        ' Rewinds to the start so the archive reads the whole document; left at the end, the entry
        ' would be read from the end of the stream and come out empty.
        ms.Position = 0

        ' DevExpress ZipArchive
        Using outMs As New MemoryStream()
            Dim zip As New ZipArchive() ' používaj súčasný názov (nie SimpleZipArchive)
            zip.AddStream(entryName, ms) ' zip si cez stream prečíta a (de)flatne
            zip.Save(outMs)
            ' ms is released only after Save, when the entry data has been written into outMs.
            ms.Dispose()

            ' ToArray copies the bytes out, so the result stays valid after the Using disposes
            ' outMs.
            Return (outMs.ToArray(), zipFileName)
        End Using
    End Function

    Public Event Priebeh(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)

    ''' <summary>
    ''' Stiahne objednavky z ClickEShop API
    ''' </summary>
    ''' <param name="login">Login pouzivatela, ktorý disponuje k API rozhraniu</param>
    ''' <param name="password">Heslo pouzivatela, ktorý disponuje k API rozhraniu</param>
    ''' <param name="id_project">ID projektu</param>
    ''' <param name="stateId">ID stavu objednávky, ktoré sa má vybrať, "nevybrané" = všetky objednávky</param>
    ''' <param name="export_format">Formát exportu. Možné hodnoty: XML-DOHLADNUTEB, CSV-POHODA-ITEMS, XML-CLICKESHOP</param>
    ''' <param name="export_options">Parametre exportu pre export_format CSV-POHODA-ITEMS</param>
    ''' <returns>API response s ZIP obsahom dát podľa parametrov exportu</returns>
    Public Async Function DownloadClickEshopOrders(ByVal login As String,
                                                   ByVal password As String,
                                                   ByVal id_project As String,
                                                   Optional stateId As String = "1",
                                                   Optional export_format As String = "XML-CLICKESHOP",
                                                   Optional export_options As String = "") _
                                                    As System.Threading.Tasks.Task(Of (OrdersData As Byte(), Filename As String, ErrMessage As String))

        ' Sends all six parameters as one form-encoded POST and returns the response body as raw
        ' bytes. On success ErrMessage is empty. On any failure OrdersData stays Nothing, Filename
        ' keeps the default orders.zip, and ErrMessage holds a prefixed message that is also
        ' logged, so nothing is thrown to the caller.
        Dim response As HttpResponseMessage
        Dim errMessage As String = String.Empty
        Dim ordersData As Byte() = Nothing
        Dim filename As String = "orders.zip"

        ' 1) X-WWW-FORM-URLENCODED obsah (parametre)
        Dim parameters = New Dictionary(Of String, String) From {
            {"login", login},
            {"password", password},
            {"id_project", id_project},
            {"stateId", stateId},
            {"export_format", export_format},
            {"export_options", export_options}
        }

        Dim formContent = New FormUrlEncodedContent(parameters)

        Try
            ' Headers are reset because they live on the shared client; without Clear, each call
            ' would add another Accept value to the ones left by earlier calls.
            Client.DefaultRequestHeaders.Clear()
            Client.DefaultRequestHeaders.Accept.Clear()
            Client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("*/*"))
            ' ConfigureAwait(False) lets the rest of the method continue on a pool thread, so code
            ' after the awaits must not touch UI objects.
            response = Await Client.PostAsync("https://api.clickeshop.com/export_orders/", formContent).ConfigureAwait(False)
            ' A non-success status throws HttpRequestException here, so the first Catch handles it
            ' and the body is never read.
            response.EnsureSuccessStatusCode()

            ' 2) Zjavenie názvu súboru z Content-Disposition (ak existuje)
            Dim disposition As ContentDispositionHeaderValue = response.Content.Headers.ContentDisposition
            If disposition IsNot Nothing Then
                ' Preferuj RFC5987 filename*, fallback na filename
                If Not String.IsNullOrWhiteSpace(disposition.FileNameStar) Then
                    ' FileNameStar is preferred because the library decodes its encoded form. Trim
                    ' strips surrounding quote characters, so a quoted "export.zip" becomes
                    ' export.zip.
                    filename = disposition.FileNameStar.Trim(""""c)
                ElseIf Not String.IsNullOrWhiteSpace(disposition.FileName) Then
                    filename = disposition.FileName.Trim(""""c)
                End If
            End If

            ' 3) Binar ZIP stiahnutie
            Dim bytes As Byte() = Await response.Content.ReadAsByteArrayAsync().ConfigureAwait(False)

            ordersData = bytes

        Catch ex As HttpRequestException
            errMessage = $"Chyba HTTP požiadavky: {ex.Message}"
            myLogger.ReportInfo(errMessage)
        Catch ex As TaskCanceledException
            ' HttpClient reports its timeout as a TaskCanceledException, so this branch covers
            ' both timeouts and cancelled requests.
            errMessage = $"Timeout pri volaní API: {ex.Message}"
            myLogger.ReportInfo(errMessage)
        Catch ex As Exception
            ' The general handler must stay last; placed before the others it would take every
            ' error, and the specific messages would never be produced.
            errMessage = $"Neočakávaná chyba: {ex.Message}"
            myLogger.ReportInfo(errMessage)
        End Try

        Return (OrdersData:=ordersData, Filename:=filename, ErrMessage:=errMessage)

    End Function

    ''' <summary>
    ''' Posts login, project, and the fixed import format and sync type as a form to the import
    ''' endpoint, with the same header reset, status check and error handling as the download
    ''' method. It returns the file name from Content-Disposition, or orders.zip when the header
    ''' gives none or the call fails, together with the error text, which is empty on success.
    ''' </summary>
    Private Async Function UploadProductClickEShop(ByVal login As String,
                                          ByVal password As String,
                                          ByVal id_project As String,
                                          ByVal product As tKarta,
                                          Optional stateId As String = "1",
                                          Optional export_format As String = "XML-CLICKESHOP",
                                          Optional export_options As String = "",
                                          Optional uploadFieldName As String = "file_data",
                                          Optional uploadFileName As String = "ClickShopExport.zip") As System.Threading.Tasks.Task(Of (Filename As String, ErrMessage As String))

        ' 1) X-WWW-FORM-URLENCODED obsah (parametre)
        Dim parameters = New Dictionary(Of String, String) From {
            {"login", login},
            {"password", password},
            {"id_project", id_project},
            {"import_format", "XML-CLICKESHOP"},
            {"sync_type", "INSERT-UPDATE"}
        }

        Dim formContent = New FormUrlEncodedContent(parameters)

        Dim response As HttpResponseMessage
        Dim errMessage As String = String.Empty
        Dim ordersData As Byte() = Nothing
        Dim filename As String = "orders.zip"


        Try
            Client.DefaultRequestHeaders.Clear()
            Client.DefaultRequestHeaders.Accept.Clear()
            Client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("*/*"))
            response = Await Client.PostAsync("https://api.clickeshop.com/import_products/", formContent).ConfigureAwait(False)
            response.EnsureSuccessStatusCode()

            ' 2) Zjavenie názvu súboru z Content-Disposition (ak existuje)
            Dim disposition As ContentDispositionHeaderValue = response.Content.Headers.ContentDisposition
            If disposition IsNot Nothing Then
                ' Preferuj RFC5987 filename*, fallback na filename
                If Not String.IsNullOrWhiteSpace(disposition.FileNameStar) Then
                    filename = disposition.FileNameStar.Trim(""""c)
                ElseIf Not String.IsNullOrWhiteSpace(disposition.FileName) Then
                    filename = disposition.FileName.Trim(""""c)
                End If
            End If

            ' 3) Binar ZIP stiahnutie
            Dim bytes As Byte() = Await response.Content.ReadAsByteArrayAsync().ConfigureAwait(False)

            ordersData = bytes

        Catch ex As HttpRequestException
            errMessage = $"Chyba HTTP požiadavky: {ex.Message}"
            myLogger.ReportInfo(errMessage)
        Catch ex As TaskCanceledException
            errMessage = $"Timeout pri volaní API: {ex.Message}"
            myLogger.ReportInfo(errMessage)
        Catch ex As Exception
            errMessage = $"Neočakávaná chyba: {ex.Message}"
            myLogger.ReportInfo(errMessage)
        End Try

        Return (Filename:=filename, ErrMessage:=errMessage)

    End Function


End Class
End Namespace
