Imports System.Net.Http
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

' Written from its callers (tKatalog.PosliStavyCenyNaBase; 002's order and invoice windows name it too): the
' BaseLinker connector that sends the cards' stock and prices to the Base inventory set in the global settings
' (BaseLinkerUrl, BaseLinkerToken, BaseLinkerInventoryID, BaseLinkerWarehouseType/-ID, BaseLinkerVyberNastavenia).
Public Class BaseLinker
    Implements IDisposable

    Private ReadOnly oAplikaciaData As AplikaciaDataEcosun
    Private ReadOnly oHttp As New HttpClient()

    Public Sub New(lAplikaciaData As AplikaciaDataEcosun)
        oAplikaciaData = lAplikaciaData
    End Sub

    Private ReadOnly Property Nastavenia As tNastaveniaOasisGlobal
        Get
            Return oAplikaciaData.Nastavenia.GlobalOasis
        End Get
    End Property

    ''' <summary>One line of the connector's trace, with the time.</summary>
    Public Sub Log(lText As String)
        Trace.WriteLine($"{Date.Now:yyyy-MM-dd HH:mm:ss} BaseLinker: {lText}")
    End Sub

    ''' <summary>Sends the global stock of each card (without the price and text-field settings).</summary>
    Public Function SpracujAOdsliStavyKartyNaBase(lKatalogy As List(Of tKatalog)) As Threading.Tasks.Task
        PosliStavy(lKatalogy)
        Return Threading.Tasks.Task.CompletedTask
    End Function

    ''' <summary>
    ''' Sends the stock when it changed, and the prices and text fields the Base settings name when the price
    ''' changed.
    ''' </summary>
    Public Function SpracujAOdsliStavACeny(lKatalogy As List(Of tKatalog), lZmenenyStav As Boolean, lZmenenaCena As Boolean) As Threading.Tasks.Task
        If lZmenenyStav Then PosliStavy(lKatalogy)
        If lZmenenaCena Then
            PosliCeny(lKatalogy)
            PosliTextovePolia(lKatalogy)
        End If
        ' s17g002cl: a finished task, as 002's catalogue panel awaits it (the work runs on the caller's thread)
        Return Threading.Tasks.Task.CompletedTask
    End Function

    ' The stock goes to the warehouse key Base uses: its type and number, e.g. "bl_123".
    Private Sub PosliStavy(lKatalogy As List(Of tKatalog))
        Dim lSklad As String = $"{Nastavenia.BaseLinkerWarehouseType}_{Nastavenia.BaseLinkerWarehouseID}"
        Dim lProdukty As New JObject()
        For Each k In lKatalogy
            Dim lId As String = DajIdProduktu(k)
            If lId Is Nothing Then Continue For
            lProdukty(lId) = New JObject(New JProperty(lSklad, k.DisponibilnyStav))
        Next
        If lProdukty.Count = 0 Then Return
        Volaj("updateInventoryProductsStock", New JObject(New JProperty("inventory_id", Nastavenia.BaseLinkerInventoryID), New JProperty("products", lProdukty)))
    End Sub

    ' BaseNastavenieCien names the card's price properties (";"-separated); BaseNastavenieCienNazvy names, in the
    ' same order, the Base price groups they go to.
    Private Sub PosliCeny(lKatalogy As List(Of tKatalog))
        Dim lCeny As String() = Zoznam(Nastavenia.BaseLinkerVyberNastavenia?.BaseNastavenieCien)
        Dim lSkupiny As String() = Zoznam(Nastavenia.BaseLinkerVyberNastavenia?.BaseNastavenieCienNazvy)
        If lCeny.Length = 0 Then Return
        Dim lProdukty As New JObject()
        For Each k In lKatalogy
            Dim lId As String = DajIdProduktu(k)
            If lId Is Nothing Then Continue For
            Dim lCenyProduktu As New JObject()
            For i As Integer = 0 To Math.Min(lCeny.Length, lSkupiny.Length) - 1
                lCenyProduktu(lSkupiny(i)) = Convert.ToDecimal(k.GetMemberValue(lCeny(i)))
            Next
            lProdukty(lId) = lCenyProduktu
        Next
        If lProdukty.Count = 0 Then Return
        Volaj("updateInventoryProductsPrices", New JObject(New JProperty("inventory_id", Nastavenia.BaseLinkerInventoryID), New JProperty("products", lProdukty)))
    End Sub

    ' BaseIDTextFields names the Base text fields, BaseKatalogProperties the card properties matched to them.
    Private Sub PosliTextovePolia(lKatalogy As List(Of tKatalog))
        Dim lPolia As String() = Zoznam(Nastavenia.BaseLinkerVyberNastavenia?.BaseIDTextFields)
        Dim lVlastnosti As String() = Zoznam(Nastavenia.BaseLinkerVyberNastavenia?.BaseKatalogProperties)
        If lPolia.Length = 0 Then Return
        For Each k In lKatalogy
            Dim lId As String = DajIdProduktu(k)
            If lId Is Nothing Then Continue For
            Dim lTexty As New JObject()
            For i As Integer = 0 To Math.Min(lPolia.Length, lVlastnosti.Length) - 1
                lTexty(lPolia(i)) = Convert.ToString(k.GetMemberValue(lVlastnosti(i)))
            Next
            Volaj("addInventoryProduct", New JObject(New JProperty("inventory_id", Nastavenia.BaseLinkerInventoryID), New JProperty("product_id", lId), New JProperty("text_fields", lTexty)))
        Next
    End Sub

    ' The Base product is found by the card's number as its SKU; Nothing when Base has none.
    Private Function DajIdProduktu(k As tKatalog) As String
        Dim lOdpoved As JObject = Volaj("getInventoryProductsList", New JObject(New JProperty("inventory_id", Nastavenia.BaseLinkerInventoryID), New JProperty("filter_sku", k.Cislo)))
        Dim lProdukty As JObject = TryCast(lOdpoved?("products"), JObject)
        If lProdukty Is Nothing OrElse lProdukty.Count = 0 Then
            Log($"Karta {k.Cislo} nie je na BASE")
            Return Nothing
        End If
        Return lProdukty.Properties().First().Name
    End Function

    Private Shared Function Zoznam(lText As String) As String()
        If String.IsNullOrWhiteSpace(lText) Then Return New String() {}
        Return lText.Split(";"c).Select(Function(x) x.Trim()).Where(Function(x) x.Length > 0).ToArray()
    End Function

    ' One call of the connector: the method and its parameters posted as form fields, the token in X-BLToken.
    ' An answer with status ERROR is logged and thrown.
    Private Function Volaj(lMetoda As String, lParametre As JObject) As JObject
        Log($"{lMetoda} {lParametre.ToString(Formatting.None)}")
        Using lPoziadavka As New HttpRequestMessage(HttpMethod.Post, Nastavenia.BaseLinkerUrl)
            lPoziadavka.Headers.Add("X-BLToken", Nastavenia.BaseLinkerToken)
            lPoziadavka.Content = New FormUrlEncodedContent(New Dictionary(Of String, String) From {
                {"method", lMetoda}, {"parameters", lParametre.ToString(Formatting.None)}})
            Using lOdpoved = oHttp.SendAsync(lPoziadavka).GetAwaiter().GetResult()
                Dim lText As String = lOdpoved.Content.ReadAsStringAsync().GetAwaiter().GetResult()
                Dim lJson As JObject = JObject.Parse(lText)
                If String.Equals(CStr(lJson("status")), "ERROR", StringComparison.OrdinalIgnoreCase) Then
                    Log($"{lMetoda}: {lJson("error_code")} {lJson("error_message")}")
                    Throw New Exception($"BASE {lMetoda}: {lJson("error_code")} {lJson("error_message")}")
                End If
                Return lJson
            End Using
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        oHttp.Dispose()
    End Sub

End Class
