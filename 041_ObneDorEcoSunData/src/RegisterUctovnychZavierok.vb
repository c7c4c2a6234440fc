' Looks up a Slovak company's IČO from its 10-digit DIČ using the public registeruz.sk API.
' GetIcoPodlaDicAsync reads the list of accounting-unit ids for the DIČ one page at a time. It
' then fetches each unit's detail through NacitajAsync and keeps the IČO from units whose DIČ
' matches exactly. The result is a tuple of (IČO, error message), and exactly one of the two is
' non-empty.
Imports System.Globalization
Imports System.Net
Imports System.Net.Http
Imports Newtonsoft.Json

''' <summary>
''' Jednoduchý prístup k verejnému API Registra účtovných závierok (registeruz.sk).
''' </summary>
Public Class RegisterUctovnychZavierok
    Private Const ApiUrl As String = "https://www.registeruz.sk/cruz-public/api/"

    Private ReadOnly httpClient As HttpClient
    ''' <summary>
    ''' Shared by every instance built without its own client, so all of them reuse one connection
    ''' pool with a 20-second timeout.
    ''' </summary>
    Private Shared ReadOnly PredvolenyHttpClient As New HttpClient With {
        .Timeout = TimeSpan.FromSeconds(20)
    }

    ''' <summary>Konštruktor predpripraveného službu (môžeš pre istotu vložiť svoj vlastný HttpClient).</summary>
    ''' <param name="pHttpClient">Volitelný HttpClient na komunikáciu s API - pre vlastné nastavenie proxy servera, timeout</param>
    Public Sub New(Optional pHttpClient As HttpClient = Nothing)
        httpClient = If(pHttpClient, PredvolenyHttpClient)
    End Sub

    ''' <summary>
    ''' Returns true only for exactly dlzka ASCII digits. Null, empty, or input with spaces or
    ''' letters gives false.
    ''' </summary>
    Private Shared Function JeCiselnyIdentifikator(hodnota As String, dlzka As Integer) As Boolean
        If String.IsNullOrEmpty(hodnota) OrElse hodnota.Length <> dlzka Then Return False
        For Each znak In hodnota
            If znak < "0"c OrElse znak > "9"c Then Return False
        Next
        Return True
    End Function

    Public Async Function GetIcoPodlaDicAsync(dic As String) As Task(Of (String, String))
        dic = (If(dic, String.Empty)).Trim
        If Not JeCiselnyIdentifikator(dic, 10) Then Return (String.Empty, "Zadajte slovenské DIČ pozostávajúce z 10 číslic.")

        ' Sets a process-wide setting that limits protocols to TLS 1.2, not only this instance's
        ' traffic.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        Dim ico As String = String.Empty
        Dim pokracovat As Long = 0
        While True
            Dim url = "https://www.registeruz.sk/cruz-public/api/uctovne-jednotky?zmenene-od=2000-01-01&max-zaznamov=100&dic=" & Uri.EscapeDataString(dic)
            ' Each later page asks for ids after the largest id seen so far. For example, if page
            ' one holds ids 5 and 9, the next request adds pokracovat-za-id=9.
            If pokracovat > 0 Then url &= ("&pokracovat-za-id=" & pokracovat.ToString(CultureInfo.InvariantCulture))
            Dim zoznam As ZoznamJednotiek = Await NacitajAsync(Of ZoznamJednotiek)(url).ConfigureAwait(False)
            If zoznam.Id Is Nothing Then Throw New JsonSerializationException("Odpoveď RÚZ neobsahuje zoznam identifikátorov.")

            Dim posledneId = pokracovat

            For Each uj In zoznam.Id
                ' Paging assumes the ids come after the cursor. An id at or below it would mean
                ' the page repeats.
                If uj <= pokracovat Then Throw New JsonSerializationException("Odpoveď RÚZ obsahuje neplatný identifikátor účtovnej jednotky.")
                posledneId = Math.Max(posledneId, uj)

                Dim uctovnaJednotka As UctovnaJednotka = Await NacitajAsync(Of UctovnaJednotka)(ApiUrl & "uctovna-jednotka?id=" & uj.ToString(CultureInfo.InvariantCulture)).ConfigureAwait(False)
                ' Units with a different DIČ, or an IČO that is not 8 digits, are skipped and do
                ' not count as a match.
                If Not String.Equals(uctovnaJednotka.DIC, dic, StringComparison.Ordinal) OrElse Not JeCiselnyIdentifikator(uctovnaJednotka.ICO, 8) Then Continue For

                ' Matches that repeat the same IČO are accepted. Two different IČOs end the search
                ' with a message instead of a guess.
                If Not String.IsNullOrEmpty(ico) AndAlso Not String.Equals(ico, uctovnaJednotka.ICO, StringComparison.Ordinal) Then Return (String.Empty, "Pre zadané DIČ sa našlo viac rôznych IČO. Organizáciu vyhľadajte podľa IČO.")
                ico = uctovnaJednotka.ICO
            Next

            If Not zoznam.ExistujeDalsieId Then Exit While
            ' Stops a loop that would otherwise never end when the server says more pages exist
            ' but gave no newer id.
            If posledneId <= pokracovat Then Throw New JsonSerializationException("Odpoveď RÚZ neumožňuje načítať ďalšiu stránku výsledkov.")
            pokracovat = posledneId
        End While
        If String.IsNullOrEmpty(ico) Then Return (String.Empty, "V Registri účtovných závierok sa pre zadané DIČ nenašlo IČO.")
        Return (ico, String.Empty)
    End Function

    ''' <summary>
    ''' Throws on a non-2xx status and on a body that deserializes to Nothing, such as JSON null.
    ''' </summary>
    Private Async Function NacitajAsync(Of T As Class)(url As String) As Task(Of T)
        Using odpoved As HttpResponseMessage = Await httpClient.GetAsync(url).ConfigureAwait(False)
            odpoved.EnsureSuccessStatusCode()
            Dim obsah As String = Await odpoved.Content.ReadAsStringAsync().ConfigureAwait(False)

            Dim vysledok As T = JsonConvert.DeserializeObject(Of T)(obsah)
            If vysledok Is Nothing Then Throw New JsonSerializationException("Register účtovných závierok vrátil prázdnu odpoveď.")
            Return vysledok
        End Using
    End Function

    ''' <summary>
    ''' Json.NET matches these property names case-insensitively to the response's id and
    ''' existujeDalsieId fields.
    ''' </summary>
    Private Class ZoznamJednotiek
        Public Property Id As Long()
        Public Property ExistujeDalsieId As Boolean
    End Class

    Private Class UctovnaJednotka
        Public Property ICO As String
        Public Property DIC As String
    End Class
End Class
