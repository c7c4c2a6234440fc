Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base

''' <summary>
''' Each instance keeps one base address and one bearer token. Authenticate has to succeed before
''' any Get or Send call, because those calls send whatever token holds (it starts empty) and build
''' their addresses from apiurl.
''' </summary>
Public Class FiskalProPortalAPI

  ''' <summary>
  ''' URL adresa portal API (test alebo prod)
  ''' </summary>
  Private apiurl As String = "https://testwpp-api.fiskalpro.eu/"

  ''' <summary>
  ''' Meno pre prihlásenie do portalu do API
  ''' </summary>
  Private username As String = "YOUR_API_USERNAME"

  ''' <summary>
  ''' Heslo pre prihlásenie do portalu do API
  ''' </summary>
  Private password As String = "YOUR_API_PASSWORD"

  ''' <summary>
  ''' Platny token na prihlasenie
  ''' </summary>
  Private token As String = ""


  ''' <summary>
  ''' Prihlásenie do API
  ''' </summary>
  Public Function Authenticate(meno As String, heslo As String, test As Boolean) As Boolean

    ' testovacie prihlasenie
    If test Then
      ' apiurl is only switched here, so the test or production choice made at sign-in applies to
      ' every later call on this instance until Authenticate is called again.
      apiurl = "https://testwpp-api.fiskalpro.eu/"
    Else
      apiurl = "https://wpp-api.fiskalpro.eu/"
    End If

    ' GZip decompression on the handler pairs with the gzip Accept-Encoding header below, so
    ' compressed replies are read as plain JSON text. The client disposes this handler at End
    ' Using, so a new one is built for every call.
    Dim handler As HttpClientHandler = New HttpClientHandler With {
          .AutomaticDecompression = DecompressionMethods.GZip
        }


    ' adresa

    Using client = New HttpClient(handler)
      ' The authenticate endpoint below is relative without a leading slash, so it is appended to
      ' this base address, which ends with "/".
      client.BaseAddress = New Uri(apiurl)

      ' Nastavenie hlavičiek pre JSON
      client.DefaultRequestHeaders.Accept.Clear()
      client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
      client.DefaultRequestHeaders.AcceptEncoding.Add(New StringWithQualityHeaderValue("gzip"))


      ' prihlasenie
      If Systemove.IsDebugMode And meno.IsEmpty And heslo.IsEmpty Then
        ' The stored fields are used only when debug mode is on and both arguments are empty.
        ' Passing just one of them sends it as given, with the other left empty.
        meno = username
        heslo = password
      End If

      ' Vytvorenie tela požiadavky
      Dim requestBody = New With {.userName = meno, .password = heslo}
      ' The anonymous type's member names become the JSON keys, so renaming userName or password
      ' changes the request body the portal receives.
      Dim jsonRequestBody As String = JsonConvert.SerializeObject(requestBody)
      Dim content = New StringContent(jsonRequestBody, System.Text.Encoding.UTF8, "application/json")

      ' request pre operáciu = autentifikácia (prihlásenia)
      Dim request As HttpRequestMessage
      Dim response As HttpResponseMessage
      Dim responseContent As String

      ' Nastavte endpoint pre získanie tokenu
      request = New HttpRequestMessage(HttpMethod.Post, "account/v1.0/authenticate")
      ' Pridanie tela požiadavky
      request.Content = content
      ' Spustenie požiadavky
      response = client.SendAsync(request).Result
      ' Spracovanie odpovede
      responseContent = response.Content.ReadAsStringAsync.Result

      ' Only exactly 200 counts as success here. Any other status, including other 2xx codes,
      ' leaves the previous token in place and returns False. A 200 reply with an empty token
      ' overwrites the stored token and also returns False.
      If response.StatusCode = 200 Then
        ' Deserializuj odpoveď na TokenResponse objekt
        Dim tokenResponse As TokenResponse = JsonConvert.DeserializeObject(Of TokenResponse)(responseContent)
        ' uloz token
        token = tokenResponse.token
        ' mam token
        If token.IsNotEmpty Then Return True
      End If

    End Using

    ' Network failures are not turned into False. The blocking .Result calls rethrow them wrapped
    ' in an AggregateException.
    Return False

  End Function

  ''' <summary>
  ''' Zoznam dokladov pre timestamp: datum a cas
  ''' </summary>
  Public Function GetDocumentsList(timeStamp As Date) As FiskalProPortalAPI.DocumentListItemModel

    ' https://<base_address>/Documents/v1.0/GetList?timeStamp=<timeStamp>&documentTypes=<documentTypes>&posIds=<posIds>&results=<results
    ' timeStamp: 2023-04-19 00:00:00). Formát zápisu je 'yyyy-MM-dd HH:mm:ss'.
    ' documentTypes: pole čísel typov požadovaných dokladov. Touto možnosťou je možné získať len určité typy dokladov.

    Dim query As String = $"timeStamp={timeStamp:yyyy-MM-dd HH:mm:ss}"

    ' GET požiadavky
    Dim ub = New UriBuilder($"{apiurl}/Documents/v1.0/GetList") With {.Query = query}
    ' GetData sets no BaseAddress, so the UriBuilder must carry the full absolute address. For
    ' midnight on 19 April 2023 the query is "timeStamp=2023-04-19 00:00:00" when the current
    ' culture's time separator is ":". In a custom format ":" is replaced by that culture's
    ' separator.
    Return GetData(Of FiskalProPortalAPI.DocumentListItemModel)(ub)

  End Function

  ''' <summary>
  ''' Zoznam dokladov pre zadané obdobie: od do: datum a cas
  ''' </summary>
  Public Function GetDocumentsList(dateFrom As Date, dateTo As Date) As FiskalProPortalAPI.DocumentListItemModel

    ' https://<base_address>/Documents/v1.0/GetList?timeStamp=<timeStamp>&documentTypes=<documentTypes>&posIds=<posIds>&results=<results
    ' dateFrom: 2023-04-19 00:00:00 (nastavenie datumu a času od kedy v lokálnom čase). Formát zápisu je 'yyyy-MM-dd HH:mm:ss'.
    ' dateTo: 2023-04-22 23:59:59 (nastavenie datumu a času do kedy v lokálnom čase) . Formát zápisu je 'yyyy-MM-dd HH:mm:ss'.
    ' documentTypes: pole čísel typov požadovaných dokladov. Touto možnosťou je možné získať len určité typy dokladov.

    Dim documentTypes As String = "0,1"
    ' Only document types 0 and 1 (Predaj and PredajNávratStorno in eDocumentType) are requested.
    ' Invoice payments, cash in and out, and card or QR payments are left out of this range query.
    ' Example: "dateFrom=2023-04-19 00:00:00&dateTo=2023-04-22 23:59:59&documentTypes=0,1".
    Dim query As String = $"dateFrom={dateFrom:yyyy-MM-dd HH:mm:ss}&dateTo={dateTo:yyyy-MM-dd HH:mm:ss}&documentTypes={documentTypes}"

    ' GET požiadavky
    Dim ub = New UriBuilder($"{apiurl}/Documents/v1.0/GetList") With {.Query = query}
    Return GetData(Of FiskalProPortalAPI.DocumentListItemModel)(ub)

  End Function

  ''' <summary>
  ''' Cely doklad
  ''' </summary>
  Public Function GetDocument(documentId As Integer) As FiskalProPortalAPI.DocumentModel

    ' https://<base_address>/Documents/v1.0/GetDocument?documentId=<documentId>&documentNumber=<documentNumber>&documentUId=<documentUId>
    ' jeden z uvedených parametrov.

    Dim query As String = $"documentId={documentId}"

    ' GET požiadavky
    Dim ub = New UriBuilder($"{apiurl}/Documents/v1.0/GetDocument") With {.Query = query}
    ' Lookup is by numeric id only; documentNumber and documentUId are never sent.
    Return GetData(Of FiskalProPortalAPI.DocumentModel)(ub)

  End Function

  ''' <summary>
  ''' Obchody
  ''' </summary>
  Public Function GetShops() As FiskalProPortalAPI.ShopListModel

    ' https://<base_address>/Shops/v1.0/GetList
    Dim ub = New UriBuilder($"{apiurl}/Shops/v1.0/GetList")
    Return GetData(Of FiskalProPortalAPI.ShopListModel)(ub)

  End Function

  ''' <summary>
  ''' zoznmay cenniovych kodov
  ''' </summary>
  Public Function GetPriceLists() As FiskalProPortalAPI.PriceListModel

    ' https://<base_address>/Articles/v1.0/GetIdList
    Dim ub = New UriBuilder($"{apiurl}/Articles/v1.0/GetIdList")
    ' The ids in this list are the price-code ids that GetArticles and ArticlePostRequest take as
    ' listId.
    Return GetData(Of FiskalProPortalAPI.PriceListModel)(ub)

  End Function

  ''' <summary>
  ''' zoznmay hlavnych skupin
  ''' </summary>
  Public Function GetGroups() As FiskalProPortalAPI.GroupListModel

    ' https://<base_address>/Articles/v1.0/GetGroupList
    Dim ub = New UriBuilder($"{apiurl}/Articles/v1.0/GetGroupList")
    Return GetData(Of FiskalProPortalAPI.GroupListModel)(ub)

  End Function

  ''' <summary>
  ''' zoznmay merných jednotiek
  ''' </summary>
  Public Function GetMeasureUnits() As FiskalProPortalAPI.MeasureUnitListModel

    ' https://<base_address>/Articles/v1.0/GetMeasureUnitList
    Dim ub = New UriBuilder($"{apiurl}/Articles/v1.0/GetMeasureUnitList")
    Return GetData(Of FiskalProPortalAPI.MeasureUnitListModel)(ub)

  End Function

  ''' <summary>
  ''' zoznmay platňých cien DPH
  ''' </summary>
  Public Function GetVATGroups() As FiskalProPortalAPI.VatGroupListModel

    ' https://<base_address>/Articles/v1.0/GetVatGroupList
    Dim ub = New UriBuilder($"{apiurl}/Articles/v1.0/GetVatGroupList")
    Return GetData(Of FiskalProPortalAPI.VatGroupListModel)(ub)

  End Function

  ''' <summary>
  ''' zoznmay platňých typov artiklov
  ''' </summary>
  Public Function GetArticleTypes() As FiskalProPortalAPI.ArticleTypeListModel

    ' https://<base_address>/Articles/v1.0/GetTypeList
    Dim ub = New UriBuilder($"{apiurl}/Articles/v1.0/GetTypeList")
    Return GetData(Of FiskalProPortalAPI.ArticleTypeListModel)(ub)

  End Function

  ''' <summary>
  ''' zoznam artiklov
  ''' </summary>
  Public Function GetArticles(listId As Integer) As FiskalProPortalAPI.ArticleGetResponse

    ' https://<base_address>/Articles/v1.0/GetArticleList?listId=<listId>&ean=<ean>&ShortArticle=<ShortArticle>&matchCode=<matchCode>&deleted=<deleted>&timeStamp=<timeStamp>
    ' listId: ID cenového kódu.
    ' ean: číslo čiarového kódu.
    ' shortArticle: skrátené číslo artiklu
    ' matchCode: hľadaný výraz.
    ' deleted: ak je hodnota 'true', vráté sa zoznam zmazaných artiklov. Ak je hodnota 'false', vráti sa zoznam non-zmazaných artiklov.
    ' timeStamp: dátum a čas poslednej aktualizácie (napr. 2023-04-19 00:00:00). Formát zápisu je 'yyyy-MM-dd HH:mm:ss'

    Dim query As String = $"listId={listId}"

    ' GET požiadavky
    Dim ub = New UriBuilder($"{apiurl}/Articles/v1.0/GetArticleList") With {.Query = query}
    ' Only listId is sent, so the ean, shortArticle, matchCode, deleted and timeStamp filters are
    ' never passed from here.
    Return GetData(Of FiskalProPortalAPI.ArticleGetResponse)(ub)

  End Function

  ''' <summary>
  ''' DATA GET OPERATION
  ''' </summary>
  Private Function GetData(Of T)(uri As UriBuilder) As T

    ' dekodovanie
    Dim handler As HttpClientHandler = New HttpClientHandler With {
        .AutomaticDecompression = DecompressionMethods.GZip
      }

    ' A new client and handler are created per call and disposed at End Using. Nothing carries
    ' over from Authenticate except the token field, so the headers are set again below.
    Using client = New HttpClient(handler)

      client.DefaultRequestHeaders.Accept.Clear()
      client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
      client.DefaultRequestHeaders.AcceptEncoding.Add(New StringWithQualityHeaderValue("gzip"))

      ' prihlasenie = autorizacia
      client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Bearer", token)

      ' vsypodata
      Dim response As HttpResponseMessage = Nothing
      Dim responseContent As String = Nothing

      ' GET
      Dim request As New HttpRequestMessage(HttpMethod.Get, uri.Uri)
      ' This blocks the calling thread until the reply arrives. Transport errors surface as an
      ' AggregateException, not as a Nothing result.
      response = client.SendAsync(request).Result
      responseContent = response.Content.ReadAsStringAsync.Result

      ' OK
      If response.StatusCode = 200 Then
        ' A 200 reply is returned as deserialized even when its resultCode is nonzero, so callers
        ' must check resultCode as well as Nothing. JSON members with no matching property are
        ' ignored, and missing ones leave defaults (0, False, Nothing).
        Dim data As T = JsonConvert.DeserializeObject(Of T)(responseContent)
        Return data
      Else
        ' A non-200 status is only written to the console. The body read above is discarded and
        ' the caller receives Nothing.
        Console.WriteLine($"Chyba: {response.StatusCode}")
      End If

    End Using

    Return Nothing

  End Function

  ''' <summary>
  ''' Poslanie zoznamu hlavnych skupin artiklov
  ''' </summary>
  Public Function SendGroups(groups As List(Of FiskalProPortalAPI.GroupItem)) As Boolean

    ' https://<base_address>/Articles/v1.0/CreateOrUpdateGroups

    ' Poslanie požiadavky a čakanie na odpoveď
    Dim response = SendPostRequest(Of FiskalProPortalAPI.GroupItem, FiskalProPortalAPI.GroupResponse)(
        "Articles/v1.0/CreateOrUpdateGroups", "articleGroups", groups)

    ' Spracovanie odpovede
    If response.resultCode = 0 Then
      ' The list overload of SendPostRequest wraps the groups under the key "articleGroups", so
      ' the body is {"articleGroups":[...]}. resultCode 0 means the portal reported no error for
      ' the batch.
      Console.WriteLine("Všetko OK.")
    Else
      ' Výpis chýb
      For Each chyba In response.errors
        Console.WriteLine($"Skupina {chyba.groupNumber}: {chyba.message}")
      Next
      ' This returns False only for a nonzero resultCode. A non-2xx HTTP status never reaches
      ' here, because SendPostRequestInternal throws an ApplicationException instead.
      Return False
    End If

    Return True

  End Function

  ''' <summary>
  ''' Poslanie zoznamu artiklov
  ''' </summary>
  Public Function SendArticles(articles As ArticlePostRequest) As Boolean

    ' https://<base_address>/Articles/v1.0/CreateOrUpdateExtended

    ' Poslanie požiadavky a čakanie na odpoveď
    Dim response = SendPostRequest(Of ArticlePostRequest, ArticlePostResponse)(
        "Articles/v1.0/CreateOrUpdateExtended", articles)

    ' Spracovanie odpovede
    If response.resultCode = 0 Then
      ' Unlike SendGroups, the ArticlePostRequest object is serialized directly, so listId,
      ' deleteAllExisting and articles are top-level JSON keys.
      Console.WriteLine("Všetko OK.")
    Else
      ' Výpis chýb
      For Each chyba In response.errors
        Console.WriteLine($"Skupina {chyba.article}: {chyba.message}")
      Next
      ' This returns False only for a nonzero resultCode. HTTP failures arrive as an
      ' ApplicationException from SendPostRequestInternal.
      Return False
    End If

    Return True

  End Function

  ''' <summary>
  ''' POST Operation
  ''' </summary>
  Private Function SendPostRequest(Of TRequestItem, TResponse)(endpoint As String, bodyFieldName As String, items As List(Of TRequestItem)) As TResponse

    ' Vytvorenie tela požiadavky so správnym kľúčom
    Dim requestBody As New Dictionary(Of String, Object) From {
        {bodyFieldName, items}
    }

    ' POST
    Return SendPostRequestInternal(Of Dictionary(Of String, Object), TResponse)(endpoint, requestBody)

  End Function

  ''' <summary>
  ''' POST Operation
  ''' </summary>
  Private Function SendPostRequest(Of TRequestItem, TResponse)(endpoint As String, requestBody As TRequestItem) As TResponse

    ' POST
    Return SendPostRequestInternal(Of TRequestItem, TResponse)(endpoint, requestBody)

  End Function

  ''' <summary>
  ''' POST Operation
  ''' </summary>
  Private Function SendPostRequestInternal(Of TRequest, TResponse)(endpoint As String, requestBody As TRequest) As TResponse

    ' dekodovanie
    Dim handler As HttpClientHandler = New HttpClientHandler With {
      .AutomaticDecompression = DecompressionMethods.GZip
    }

    Using client = New HttpClient(handler)
      ' Endpoints are passed relative, without a leading slash, and resolved against apiurl, which
      ' ends with "/".
      client.BaseAddress = New Uri(apiurl)

      ' Nastavenie hlavičiek pre JSON
      client.DefaultRequestHeaders.Accept.Clear()
      client.DefaultRequestHeaders.Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
      client.DefaultRequestHeaders.AcceptEncoding.Add(New StringWithQualityHeaderValue("gzip"))
      client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Bearer", token)

      ' Serializácia objektu na JSON
      Dim jsonRequestBody = JsonConvert.SerializeObject(requestBody)
      Dim content = New StringContent(jsonRequestBody, System.Text.Encoding.UTF8, "application/json")

      ' Odoslaj POST pozadavok
      Dim response As HttpResponseMessage = client.PostAsync(endpoint, content).Result
      ' The body is read before the status check so that it can go into the exception text on
      ' failure.
      Dim responseContent As String = response.Content.ReadAsStringAsync.Result

      ' Spracovanie odpovede
      If response.IsSuccessStatusCode Then
        ' Any 2xx status is accepted here, while GetData and Authenticate require exactly 200. On
        ' other statuses the ApplicationException carries the status and the raw body.
        Return JsonConvert.DeserializeObject(Of TResponse)(responseContent)
      Else
        ' Chyba a dekodovanie pri chybnej odpovedi
        Throw New ApplicationException($"Chyba {response.StatusCode}: {responseContent}")
      End If

    End Using

  End Function

#Region " DATA TYPES "

  Public Class ArticlePostResponse
    Public Property resultCode As Integer
    Public Property errors As List(Of ArticleError)
  End Class

  Public Class ArticleGetResponse
    Public Property resultCode As Integer
    Public Property message As String
    ''' <summary>
    ''' This is kept as String, while the other list models read newTimeStamp as Date, so the text
    ''' stays exactly as the portal sent it.
    ''' </summary>
    Public Property newTimeStamp As String
    Public Property articles As List(Of Article)
  End Class

  Public Class ArticleError
    Public Property article As String ' Číslo artiklu
    Public Property message As String ' Text chyby
  End Class

  Public Class GroupResponse
    Public Property resultCode As Integer
    Public Property errors As List(Of GroupError)
  End Class

  Public Class GroupError
    ''' <summary>
    ''' This is Integer, while ArticleError.article is String, so a non-numeric group number in an
    ''' error reply makes deserialization throw.
    ''' </summary>
    Public Property groupNumber As Integer ' Podobne ako artikl
    Public Property message As String
  End Class

  ' token response
  Public Class TokenResponse
    Public Property token As String
  End Class

  ' item = articles request
  Public Class ArticlePostRequest
    ''' <summary>
    ''' Serialization sends every property. Unset Integer and Boolean members go out as 0 and false,
    ''' and unset strings and lists as null. Optional flags such as deleteAllExisting are therefore
    ''' always sent, as false when not set.
    ''' </summary>
    Public Property listId As Integer ' Identifikátor cenového kódu, do ktorého sa bude artikel načítavať
    Public Property deleteAllExisting As Boolean ' Ak je zadane true, všetky existujúce artikle v cenovom kode sa zmažú (voliteľne), netreba zadávať
    Public Property articles As List(Of Article) ' Zoznam artiklov
  End Class

  ' articles
  Public Class Article
    Public Property article As String ' Articles  Číslo artiklu
    Public Property deleteExistingBarcodes As Boolean  'Articles  Ak je zadane true, všetky existujúce čiarové kódy artiklu sa zmažú (voliteľne), netreba zadávať
    Public Property barcodes As List(Of Barcode)
    Public Property shortArticle As Integer   'Articles  Skrátené číslo artiklu (1 až 9999)
    Public Property matchCode As String 'Articles  Vyhľadávací výraz tovaru
    Public Property name As String    'Articles  Názov tovaru
    Public Property shortName As String 'Articles  Stručný názov tovaru
    Public Property typeNumber As Integer  ' Articles  Číslo typu artikla
    Public Property typeName As String 'Articles  Typ artikla (informatívne)
    Public Property groupNumber As Integer 'Articles  Číslo skupiny artikla
    Public Property groupName As String 'Articles  Názov skupiny artikla
    Public Property deleteExistingPrices As Boolean 'Articles  Ak je zadane true, všetky existujúce ceny artiklu sa zmažú (voliteľne), netreba zadávať
    Public Property prices As List(Of Price)
    Public Property measureUnitId As Integer 'Articles  Merná jednotka artikla (pozri GetMeasureUnitList)
    Public Property vatId As Integer 'Articles  Sadzba DPH artikla (pozri GetVatGroupList)
    Public Property vatId2 As Integer 'Articles  Druhá sadzba DPH (pozri GetVatGroupList)
    Public Property hotKey As Integer 'Articles  Horúca klávesa
    Public Property packageQuantity As Integer 'Articles  Kusy v balení
    Public Property catalogue As Boolean  'Articles  Zobraziteľný v katalógu
    Public Property catalogueOrder As Integer 'Articles  Poradie v katalógu
    Public Property active As Boolean 'Articles  Aktívny artikel
    Public Property exciseTaxEnabled As Boolean 'Articles  Spotrebná daň
    Public Property exciseTaxRate As Decimal
    Public Property exciseTaxCoefficient As Decimal
    Public Property exciseTaxWeight As Decimal
    Public Property text1 As String ' Articles  Volný text 1.
    Public Property text2 As String 'Articles  Volný text 2.
    Public Property text3 As String 'Articles  Volný text 3.
    Public Property text4 As String 'Articles  Volný text 4.
    Public Property text5 As String 'Articles  Volný text 5.
    Public Property text6 As String 'Articles  Volný text 6.
    Public Property text7 As String 'Articles  Volný text 7.
    Public Property text8 As String 'Articles  Volný text 8.
    Public Property text9 As String 'Articles  Volný text 9.
    Public Property text10 As String 'Articles  Volný text 10.
    Public Property description As String 'Articles  Poznámka k artiklu, informatívne pole.
    Public Property textLong1 As String 'Articles  Dlhý text k tovaru
    Public Property printOrderEnabled As Boolean
    Public Property printOrderPrinterId As Integer
    Public Property pairedArticles As List(Of String) 'Articles  Zoznam spárovaných artiklov
    Public Property pheValue As Decimal 'Articles  Hodnota PHE
    Public Property serialNumberEnabled As Boolean 'Articles  Povinné zadanie sériového čísla
    Public Property serialNumberMask As String 'Articles  Maska sériového čísla
    Public Property textCodeList1Id As Integer ' Articles  Texty k artiklu
    Public Property externalUId As String
  End Class

  ' articles.barcodes
  Public Class Barcode
    Public Property ean As String 'Articles  Čiarový kód
    Public Property measureUnitId As Integer 'Articles  Identifikátor mernej jednotky
    Public Property packageQuantity As Integer 'Articles  Kusy v balení
    Public Property serialNumberEnabled As Boolean 'Articles  Povinné zadanie sériového čísla
    Public Property serialNumberMask As String 'Articles  Maska sériového čísla
    Public Property active As Boolean 'Articles  Aktívny čiarový kód
    Public Property order As Integer 'Articles  Poradie čiarového kódu
    Public Property externalUId As String
  End Class

  ' articles.prices
  Public Class Price
    Public Property ean As String 'čiarový kód
    Public Property priceCodeId As Integer 'Prices  Cenový kód
    Public Property priceCodeName As String 'Prices  Názov cenového kódu
    Public Property priceInclVat As Decimal   ' Cena vrátane dane
    Public Property netto As Boolean 'Prices  Cena je zadaná v nete
    Public Property externalUId As String
  End Class

  ' document
  Public Class DocumentModel
    ' model pre document operation
    Public Property resultCode As Integer 'Result code, OK value is zero
    Public Property message As String 'Chybová správa
    Public Property document As Document 'Detail dokladu
  End Class

  ' document
  Public Class Document
    ' model pre document operation
    Public Property id As Integer 'Id dokladu
    Public Property uId As String ' UId dokladu
    Public Property documentNumber As String 'Číslo dokladu
    ''' <summary>
    ''' The brackets are needed because Date is a keyword; the JSON name stays "date".
    ''' </summary>
    Public Property [date] As Date ' Dátum dokladu
    Public Property dueDate As Date 'Dátum splatnosti
    Public Property deliveryDate As Date 'Dátum dodania
    Public Property documentType As Integer 'Typ dokladu
    Public Property documentMode As Integer ' Typ módu dokladu
    Public Property statementNumber As String
    Public Property documentNumberSecond As String ' Druhé číslo dokladu
    Public Property reference As String ' Referencia
    Public Property documentBarcode As String ' Čiarový kód dokladu
    Public Property internalNumber As String 'Interné číslo dokladu
    Public Property serialNumber As String 'Sériové číslo
    Public Property shopId As Integer 'ID obchodu
    Public Property posId As Integer ' ID pokladne v obchode
    Public Property customerNumber As String 'Číslo zákazníka
    Public Property customerCardNumber As String 'Číslo zákazníckej karty
    Public Property priceTotal As Decimal ' Suma bez DPH
    Public Property priceTotalInclVat As Decimal 'Suma s DPH
    Public Property currency As String ' Mena dokladu
    Public Property text1 As String 'Texty priradené k dokladu
    Public Property text2 As String 'Texty priradené k dokladu
    Public Property text3 As String 'Texty priradené k dokladu
    Public Property textLong1 As String 'Dlhý text priradený k dokladu
    Public Property eet1 As String
    Public Property eet2 As String
    Public Property qrCode As String ' QR kód dokladu
    Public Property restaurantTableId As Integer 'Identifikátor stola
    Public Property articlesListId As Integer 'Identifikátor cenového kódu
    Public Property cashierId As String 'Identifikátor pokladníka
    Public Property companyId As String 'Identifikátor predajcu (napr. IČO)
    Public Property companyCountryCode As String 'Kód krajiny predajcu (ISO 3166-1 alpha-2)
    Public Property companyBranchNumber As Integer 'Číslo pobočky predajcu
    Public Property status As Integer 'Status dokladu
    Public Property createdDate As Date 'Dátum vytvorenia dokladu
    Public Property lastUpdatedDate As Date 'Dátum poslednej zmeny dokladu
    Public Property pairing As List(Of Pairing)
    Public Property payments As List(Of Payment)
    Public Property discounts As List(Of Discount)
    Public Property items As List(Of Item)
  End Class

  ' document.pairing
  Public Class Pairing
    Public Property pairedDocumentId As Integer 'Id spárovaného dokladu
    Public Property pairedDocumentNumber As String 'Číslo spárovaného dokladu
    Public Property pairedDocumentType As Integer 'Typ spárovaného dokladu
  End Class

  ' document.payments
  Public Class Payment
    Public Property id As Integer ' Id
    Public Property paymentTypeId As Integer ' Typ platby
    Public Property subTypeId As Integer ' Podtyp platby
    Public Property description As String ' Popis platby
    Public Property value As Decimal ' Hodnota platby
    Public Property moneyBack As Decimal ' Vrátená hotovosť
    Public Property gratuity As Decimal ' Prepitné
    Public Property code As String ' Kód poukazu, voucher a pod.
    Public Property number As String ' Číslo karty, bankový účet a pod.
    Public Property cardPayment As CardPayment

  End Class

  ''' <summary>
  ''' Member values are the portal's numeric document types. The range overload of GetDocumentsList
  ''' asks for 0 and 1 by number, so editing these members does not change that query.
  ''' </summary>
  Public Enum eDocumentType
    Predaj = 0
    PredajNávratStorno = 1
    ÚhradaFaktúry = 10
    StornoÚhradyFaktúry = 11
    PríjemDoPokladnice = 20
    VýdajZPokladnice = 21
    PlatbaKartaQRkód = 107
  End Enum

  Public Class CardPayment
    Public Property result As String ' Výsledok platby
    Public Property resultId As String ' Identifikátor výsledku
    Public Property maskedPan As String 'Maskované číslo karty
    Public Property aid As String ' AID
    Public Property cardType As String ' Typ karty
    Public Property terminalId As String ' Identifikátor platobného terminálu
    Public Property authorizationCode As String ' Autorizačný kód
    Public Property sequenceNumber As String ' Číslo postupnosti
    Public Property variableSymbol As String ' Variabilný symbol
    Public Property [date] As Date ' Dátum platby kartou
    Public Property pinCheck As String ' Kontrola PIN
    Public Property signatureCheck As String ' Kontrola podpisu
    Public Property reason As String ' Dôvod
    Public Property message As String ' Správa k platbe
    Public Property cardHash As String ' Hash karty
  End Class

  Public Class Discount
    Public Property percentage As Decimal 'Percento zľavy
    Public Property value As Decimal 'Hodnota zľavy
    Public Property description As String 'Popis zľavy
  End Class

  ' document.items
  Public Class Item
    Public Property id As Integer ' Id položky v doklade
    Public Property article As String ' Číslo artiklu
    Public Property matchCode As String ' Vyhľadávací výraz tovaru
    Public Property ean As String ' Čiarový kód tovaru
    Public Property chr1 As String
    Public Property chr2 As String
    Public Property name As String ' Názov tovaru
    Public Property vatRate As Decimal ' Sadzba DPH
    Public Property quantity As Decimal ' Množstvo
    Public Property quantityBefore As Decimal ' Množstvo pred
    Public Property quantityAfter As Decimal ' Množstvo po
    Public Property packageQuantity As Decimal ' Kusy v balení
    Public Property measureUnitId As Integer ' ID mernej jednotky
    Public Property priceCodeId As Integer ' Identifikátor cenového kódu
    Public Property originalPrice As Decimal ' Pôvodná cena bez DPH na jeden kus
    Public Property originalPriceInclVat As Decimal ' Pôvodná cena s DPH na jeden kus
    Public Property originalPriceTotalInclVat As Decimal ' Pôvodná cena s DPH celkom
    Public Property price As Decimal ' Cena bez DPH na jeden kus
    Public Property priceInclVat As Decimal ' Cena s DPH na jeden kus
    Public Property priceVatTotal As Decimal ' DPH pre položku
    Public Property priceTotal As Decimal ' Cena bez DPH celkom
    Public Property priceTotalInclVat As Decimal ' Cena s DPH celkom
    Public Property itemType As Integer ' Typ položky v doklade
    Public Property parentId As Integer ' Identifikátor nadradenej položky
    Public Property serialNumber As String ' Sériové číslo
    Public Property text1 As String ' Text k položke
    Public Property textLong1 As String ' Dlhý text k položke
    Public Property externalUId As String
    Public Property discounts As List(Of Discount) ' Zoznam zliav položky
  End Class

  ' Zoznam skupín
  Public Class GroupListModel
    Public Property resultCode As Integer ' Result Kod výsledku - 0 ak je OK
    Public Property message As String ' Message Chybová správa
    Public Property count As Integer ' Count Počet položiek v zozname
    Public Property newTimeStamp As Date ' NewTimeStamp Časová značka
    Public Property groups As List(Of GroupItem) ' Groups  Zoznam položiek
  End Class

  Public Class GroupItem
    Public Property id As Integer 'Id
    Public Property groupNumber As Integer 'Groups  Číslo skupiny
    Public Property name As String 'Groups  Názov skupiny
    Public Property order As Integer 'Groups  Poradie skupiny
    Public Property printOrderEnabled As Boolean 'Groups  Tlačiť objednávky
    Public Property active As Boolean 'Groups  Aktívna skupina
  End Class

  ''' <summary>
  ''' Zoznam dokladov
  ''' </summary>
  Public Class DocumentListItemModel
    Public Property resultCode As Integer ' Result Kod výsledku - 0 ak je OK
    Public Property message As String  ' Message Chybová správa
    Public Property count As Integer ' Count Počet položiek v zozname
    Public Property newTimeStamp As Date ' NewTimeStamp Časová značka
    Public Property documents As List(Of DocumentListItem) ' Items  Zoznam položiek
  End Class

  ''' <summary>
  ''' Položka zoznamu dokladov
  ''' </summary>
  Public Class DocumentListItem
    Public Property id As Integer ' Id dokladu

    ''' <summary>
    ''' UId Identifikátor dokladu z externého systému
    ''' </summary>
    Public Property uId As String

    Public Property documentNumber As String
    ''' <summary>
    ''' This is read from the numeric type in the reply and mapped onto eDocumentType by value.
    ''' </summary>
    Public Property documentType As eDocumentType
  End Class

  ''' <summary>
  ''' Zoznam merných jednotiek
  ''' </summary>
  Public Class MeasureUnitListModel
    Public Property resultCode As Integer ' Result Kod výsledku - 0 ak je OK
    Public Property message As String  ' Message Chybová správa
    Public Property count As Integer ' Count Počet položiek v zozname
    Public Property measureUnits As List(Of MeasureUnit) ' Items  Zoznam položiek
  End Class

  Public Class MeasureUnit
    Public Property id As Integer 'Id
    Public Property name As String 'Názov mernej jednotky
    Public Property decimalPlaces As Integer 'Desatinné miesta
    ''' <summary>
    ''' The brackets escape the keyword Type; the JSON name stays "type".
    ''' </summary>
    Public Property [type] As Integer 'Typ
  End Class

  ''' <summary>
  ''' Zoznam platných sadzieb DPH
  ''' </summary>
  Public Class VatGroupListModel
    Public Property resultCode As Integer ' Result Kod výsledku - 0 ak je OK
    Public Property message As String  ' Message Chybová správa
    Public Property count As Integer ' Count Počet položiek v zozname
    Public Property vatGroups As List(Of VatGroup) ' Items  Zoznam položiek
  End Class

  Public Class VatGroup
    Public Property id As Integer ' Id
    Public Property vatRate As Decimal ' Sadzba DPH
    Public Property validFrom As Date  ' Platnosť od
    Public Property validTo As Date ' Platnosť do
  End Class

  ''' <summary>
  ''' Zoznam typov artiklu
  ''' </summary>
  Public Class ArticleTypeListModel
    Public Property resultCode As Integer ' Result Kod výsledku - 0 ak je OK
    Public Property message As String  ' Message Chybová správa
    Public Property count As Integer ' Count Počet položiek v zozname
    Public Property newTimeStamp As Date ' NewTimeStamp Časová značka
    Public Property types As List(Of ArticleTypeItem) ' TypeItem  Zoznam položiek
  End Class

  Public Class ArticleTypeItem
    Public Property id As Integer  '  Id
    Public Property typeNumber As Integer  ' Číslo typu artikla
    Public Property name As String  ' Názov typu artikla
    Public Property text As String  ' Text
    Public Property isIntangible As Boolean  ' Nehmotná položka
    Public Property isService As Boolean  ' Služba
    Public Property isProduct As Boolean  ' Produkt
    Public Property isMaterial As Boolean  ' Materiál
    Public Property isReturnablePack As Boolean  ' Vratný obal
    Public Property isWinPayout As Boolean  ' Výplata výhry
    Public Property active As Boolean  ' Aktívny
    Public Property externalUId As String 'Identifikátor z externého systému
  End Class

  Public Class ShopListModel
    Public Property resultCode As Integer ' Result Kod výsledku - 0 ak je OK
    Public Property message As String  ' Message Chybová správa
    Public Property count As Integer ' Count Počet položiek v zozname
    Public Property newTimeStamp As Date ' NewTimeStamp Časová značka
    Public Property shops As List(Of Shop) ' Items  Zoznam položiek
  End Class

  Public Class Shop
    Public Property id As Integer  ' Obchod ID
    Public Property shopNumber As Integer ' Číslo obchodu (prevádzkareň)
    Public Property name As String ' Názov obchodu (prevádzkareň)
    ''' <summary>
    ''' The Pascal case differs from the other properties. Newtonsoft falls back to case-insensitive
    ''' name matching when deserializing, so a camel-case "pointsOfSale" in the reply still fills
    ''' it.
    ''' </summary>
    Public Property PointsOfSale As List(Of PointOfSale)
  End Class

  Public Class PointOfSale
    Public Property id As Integer  ' Pokladňa ID
    Public Property posNumber As Integer ' Číslo pokladnice
    Public Property name As String ' Názov pokladnice
    Public Property eetCode As String ' Kod pre EET
  End Class

  ''' <summary>
  ''' Zoznam cenových kodov, kód je id cenové kódy
  ''' </summary>
  Public Class PriceListModel
    Public Property resultCode As Integer ' Result Kod výsledku - 0 ak je OK
    Public Property message As String  ' Message Chybová správa
    Public Property count As Integer ' Count Počet položiek v zozname
    Public Property idList As List(Of PriceListItem) ' Items  Zoznam položiek
  End Class

  ''' <summary>
  ''' Zoznam cenových kodov
  ''' </summary>
  Public Class PriceListItem
    Public Property id As Integer 'Id
    Public Property name As String 'Názov
  End Class

#End Region

End Class
