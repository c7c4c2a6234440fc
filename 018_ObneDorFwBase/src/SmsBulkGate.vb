Imports System.Globalization
Imports System.IO
Imports System.Net.Http
Imports System.Security
Imports System.Text
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json.Linq

Partial Public NotInheritable Class SmsBulkGate
#Region "Verejné typy"

    ''' <summary> Jednoznačný druh stavu odoslania pre konzumenta služby. </summary>
    Public Enum eStavOdoslania

        ''' <summary> SMS nebola podaná na odoslanie (validačná chyba, chybné alebo neaktívne nastavenie, zrušenie). </summary>
        Neodoslana = 0

        ''' <summary> SMS bola bránou odmietnutá. </summary>
        Odmietnuta = 1

        ''' <summary> SMS bola bránou prijatá. </summary>
        Prijata = 2

        ''' <summary> Výsledok sa nepodarilo jednoznačne zistiť (napr. časový limit alebo chyba spojenia). </summary>
        Neznamy = 3
        ' The names 014 parSmsBrana reads the cases above by.
        <Global.System.ComponentModel.Browsable(False)> PrijateNaSpracovanie = Prijata
        <Global.System.ComponentModel.Browsable(False)> Zamietnute = Odmietnuta
        <Global.System.ComponentModel.Browsable(False)> NejasnyVysledok = Neznamy
    End Enum

    ''' <summary> Výsledok komunikácie s BulkGate konzumentovi služby. </summary>
    Public NotInheritable Class VysledokOdoslania
        Public ReadOnly Property Stav As eStavOdoslania
        ''' <summary> Stabilný strojový kľúč výsledku (napr. "prazdny_text"). </summary>
        Public ReadOnly Property Kod As String
        ''' <summary> Identifikátor správy pridelený bránou BulkGate. </summary>
        Public ReadOnly Property IdSpravy As String
        ''' <summary> HTTP stavový kód odpovede, ak sa komunikácia dostala až k odpovedi. </summary>
        Public ReadOnly Property HttpStatus As Integer?
        ''' <summary> Identifikátor logického pokusu pre prepojenie so záznamom v logu. </summary>
        Public ReadOnly Property IdPokusu As Guid
        ''' <summary> True, ak sa riadok do logu zapísal. </summary>
        Public ReadOnly Property LogZapisany As Boolean

        Friend Sub New(pStav As eStavOdoslania, pKod As String, pIdSpravy As String, pHttpStatus As Integer?, pIdPokusu As Guid, pLogZapisany As Boolean)
            Stav = pStav
            Kod = pKod
            IdSpravy = pIdSpravy
            HttpStatus = pHttpStatus
            IdPokusu = pIdPokusu
            LogZapisany = pLogZapisany
        End Sub
    End Class

#End Region

#Region "Konštrukcia - verejná"

    ''' <summary> Pre bežné volanie so zdieľaným HTTP klientom. </summary>
    Public Sub New(pApplicationId As Integer, pApplicationToken As String, pAdresarLogu As String, Optional pIdProfiluOdosielatela As Integer? = Nothing)
        Me.New(pApplicationId, pApplicationToken, pAdresarLogu, pIdProfiluOdosielatela, ZdielanyKlient)
    End Sub

    ''' <summary> Konštrukcia s explicitne zadaným HTTP klientom. </summary>
    Friend Sub New(pApplicationId As Integer, pApplicationToken As String, pAdresarLogu As String, pIdProfiluOdosielatela As Integer?, pKlient As HttpClient)
        If pApplicationId <= 0 Then Throw New ArgumentOutOfRangeException(NameOf(pApplicationId))
        If String.IsNullOrWhiteSpace(pApplicationToken) Then Throw New ArgumentException("Chýba token BulkGate.", NameOf(pApplicationToken))
        If String.IsNullOrWhiteSpace(pAdresarLogu) Then Throw New ArgumentException("Chýba cesta k adresáru LogFiles.", NameOf(pAdresarLogu))
        ' A profile id, when given, must be positive. Nothing means the system sender is used.
        If pIdProfiluOdosielatela.HasValue AndAlso pIdProfiluOdosielatela.Value <= 0 Then Throw New ArgumentOutOfRangeException(NameOf(pIdProfiluOdosielatela))

        ApplicationId = pApplicationId
        ApplicationToken = pApplicationToken
        ' A relative path is resolved once, against the current directory at construction time.
        AdresarLogu = Path.GetFullPath(pAdresarLogu)
        IdProfiluOdosielatela = pIdProfiluOdosielatela
        Klient = pKlient
    End Sub

#End Region

#Region "Konfigurácia a pomocné konštanty"

    Private Const LimitGsm As Integer = 612
    Private Const LimitUnicode As Integer = 268

    ''' <summary>
    ''' The trailing vbCrLf makes carriage return and line feed count as single base characters.
    ''' </summary>
    Private Const GsmZaklad As String = "@£$¥èéùìòÇØøÅåΔ_ΦΓΛΩΠΨΣΘΞÆæßÉ !""#¤%&'()*+,-./0123456789:;<=>?¡ABCDEFGHIJKLMNOPQRSTUVWXYZÄÖÑÜ§¿abcdefghijklmnopqrstuvwxyzäöñüà" & vbCrLf
    Private Const GsmRozsirenie As String = "^{}\[~]|€"

    ''' <summary> Kódovanie UTF-8 bez BOM; pri nepárovom surrogate vyhodí EncoderFallbackException. </summary>
    Private Shared ReadOnly Kodovanie As New UTF8Encoding(False, True)

    ''' <summary> Jeden HttpClient pre celý proces. </summary>
    Private Shared ReadOnly ZdielanyKlient As HttpClient = VytvorKlienta()

    Private ReadOnly ApplicationId As Integer
    Private ReadOnly ApplicationToken As String
    Private ReadOnly AdresarLogu As String
    Private ReadOnly IdProfiluOdosielatela As Integer?
    Private ReadOnly Klient As HttpClient

#End Region

#Region "Statické členy"

    ''' <summary> Endpoint BulkGate transactional. </summary>
    Private Shared ReadOnly AdresaBrany As New Uri("https://portal.bulkgate.com/api/1.0/simple/transactional")
    Private Shared ReadOnly ZamokLogu As New Object
    ''' <summary>
    ''' The id is unique per process and is part of the file name, so separate processes never
    ''' append to the same file. The lock only covers threads within one process.
    ''' </summary>
    Private Shared ReadOnly IdBehu As String = Guid.NewGuid().ToString("N")

    ''' <summary> Vytvorí HTTP klienta bez presmerovaní a cookies, s časovým limitom 20 sekúnd. </summary>
    Private Shared Function VytvorKlienta() As HttpClient
        ' Redirects are returned as responses and are not followed, so the body with the token is
        ' never re-posted to another address.
        Dim NovyKlient As New HttpClient(New HttpClientHandler() With {.AllowAutoRedirect = False, .UseCookies = False})
        NovyKlient.Timeout = TimeSpan.FromSeconds(20)
        ' A response body larger than 32768 bytes makes the request fail, which ends in
        ' "chyba_spojenia".
        NovyKlient.MaxResponseContentBufferSize = 32768
        Return NovyKlient
    End Function

#End Region

#Region "Verejné použitie"

    ''' <summary> Načíta nastavenia BulkGate pre dátové prostredie a odošle SMS. </summary>
    Public Shared Function OdosliPreProstredieAsync(pCesty As Cesty, pOidProstredia As Guid, pCislo As String, pText As String, Optional pZrusenie As Threading.CancellationToken = Nothing) As Threading.Tasks.Task(Of VysledokOdoslania)
        ' An empty environment id maps to Nothing, which gives "chyba_datove_prostredie" without
        ' loading anything. The lambda defers loading so its exceptions are caught below.
        Return OdosliSNastaveniamiAsync(pCesty, Function() If(pOidProstredia = Guid.Empty, Nothing, SmsBulkGateNastavenia.Nacitaj(pOidProstredia)), pCislo, pText, pZrusenie)
    End Function

    ''' <summary> Pre entity, ktoré potrebujú prístup k nastaveniu spolu s inými dátami toho istého objektu. </summary>
    Public Shared Function OdosliSNastaveniamiAsync(pCesty As Cesty, pNacitajNastavenia As Func(Of SmsBulkGateNastavenia), pCislo As String, pText As String, Optional pZrusenie As Threading.CancellationToken = Nothing) As Threading.Tasks.Task(Of VysledokOdoslania)
        If pCesty Is Nothing Then Throw New ArgumentNullException(NameOf(pCesty))

        Dim AdresarLogu As String
        Try
            ' The log directory is read first so that every later outcome can be logged. If
            ' reading it fails, the result carries LogZapisany = False.
            AdresarLogu = pCesty.LogDir
        Catch ex As Exception
            Return VratNeodoslaneAsync(Nothing, "log_nedostupny")
        End Try

        ' Cancellation is checked before the settings load, which may be costly.
        If pZrusenie.IsCancellationRequested Then Return VratNeodoslaneAsync(AdresarLogu, "zrusene_pred_odoslanim")

        Dim Nastavenia As SmsBulkGateNastavenia
        Try
            Nastavenia = pNacitajNastavenia()
        Catch ex As Exception
            Return VratNeodoslaneAsync(AdresarLogu, "neplatne_nastavenie_bulkgate")
        End Try

        If Nastavenia Is Nothing Then Return VratNeodoslaneAsync(AdresarLogu, "chyba_datove_prostredie")
        If Nastavenia.Chybne Then Return VratNeodoslaneAsync(AdresarLogu, "neplatne_nastavenie_bulkgate")
        If Not Nastavenia.Povolene Then Return VratNeodoslaneAsync(AdresarLogu, "bulkgate_neaktivny")

        Return Nastavenia.VytvorKlienta(AdresarLogu).OdosliAsync(pCislo, pText, pZrusenie)
    End Function

    ''' <summary> Záznam pred vytvorením klienta; ak nie je klient, zápis do logu robíme sami. </summary>
    Private Shared Function VratNeodoslaneAsync(pAdresarLogu As String, pKod As String) As Threading.Tasks.Task(Of VysledokOdoslania)
        Return Threading.Tasks.Task.FromResult(Of VysledokOdoslania)(ZapisAVrat(pAdresarLogu, Guid.NewGuid(), eStavOdoslania.Neodoslana, pKod, Nothing, Nothing))
    End Function

    ''' <summary> Overí číslo a text, odošle SMS cez BulkGate a zapíše výsledok do logu. </summary>
    Public Async Function OdosliAsync(pCislo As String, pText As String, Optional pZrusenie As Threading.CancellationToken = Nothing) As Threading.Tasks.Task(Of VysledokOdoslania)
        Dim IdPokusu As Guid = Guid.NewGuid()

        ' Cancellation is checked before validation, so a cancelled call never reaches the
        ' gateway.
        If pZrusenie.IsCancellationRequested Then Return ZapisAVrat(IdPokusu, eStavOdoslania.Neodoslana, "zrusene_pred_odoslanim")

        Dim Cislo As String = NormalizujCislo(pCislo)
        If Cislo Is Nothing Then Return ZapisAVrat(IdPokusu, eStavOdoslania.Neodoslana, "neplatne_cislo")
        If String.IsNullOrWhiteSpace(pText) Then Return ZapisAVrat(IdPokusu, eStavOdoslania.Neodoslana, "prazdny_text")
        If Not TextSaZmesti(pText) Then Return ZapisAVrat(IdPokusu, eStavOdoslania.Neodoslana, "dlhy_text")

        Try
            ' The encoding throws on an unpaired surrogate. Checking here returns "neplatny_text"
            ' instead of letting StringContent throw an exception that nothing below catches.
            Kodovanie.GetByteCount(pText)
        Catch ex As EncoderFallbackException
            Return ZapisAVrat(IdPokusu, eStavOdoslania.Neodoslana, "neplatny_text")
        End Try

        Dim Telo As New JObject From {
            {"application_id", ApplicationId},
            {"application_token", ApplicationToken},
            {"number", Cislo},
            {"text", pText},
            {"unicode", True},
            {"sender_id", If(IdProfiluOdosielatela.HasValue, "gProfile", "gSystem")},
            {"tag", IdPokusu.ToString("N")}
        }
        ' A sender profile id switches sender_id to "gProfile" and adds its value. Without one,
        ' "gSystem" is used.
        If IdProfiluOdosielatela.HasValue Then
            Telo("sender_id_value") = IdProfiluOdosielatela.Value.ToString(CultureInfo.InvariantCulture)
        End If

        Try
            Using Obsah As New StringContent(Telo.ToString(Newtonsoft.Json.Formatting.None), Kodovanie, "application/json")
                Using Odpoved As HttpResponseMessage = Await Klient.PostAsync(AdresaBrany, Obsah, pZrusenie).ConfigureAwait(False)
                    Return Await VyhodnotOdpovedAsync(IdPokusu, Odpoved).ConfigureAwait(False)
                End Using
            End Using
        Catch ex As OperationCanceledException
            ' A HttpClient timeout also surfaces as OperationCanceledException, so the caller's
            ' token decides between cancellation and timeout.
            Dim Kod As String = If(pZrusenie.IsCancellationRequested, "zrusene_pocas_odosielania", "casovy_limit")
            Return ZapisAVrat(IdPokusu, eStavOdoslania.Neznamy, Kod)
        Catch ex As HttpRequestException
            Return ZapisAVrat(IdPokusu, eStavOdoslania.Neznamy, "chyba_spojenia")
        Catch ex As IOException
            Return ZapisAVrat(IdPokusu, eStavOdoslania.Neznamy, "chyba_citania_odpovede")
        End Try
    End Function

#End Region

#Region "Implementácia"

#Region "Verejná"

    ''' <summary> Normalizuje telefónne číslo na medzinárodný formát bez znaku +. Medzery a pomlčky sa tolerujú. </summary>
    Private Shared Function NormalizujCislo(pCislo As String) As String
        If String.IsNullOrWhiteSpace(pCislo) Then Return Nothing

        ' Only spaces, non-breaking spaces and hyphens are removed. Any other separator, such as
        ' parentheses, makes the digit check below fail.
        Dim Cislo As String = Regex.Replace(pCislo.Trim(), "[ \u00A0-]", String.Empty)

        If Cislo.StartsWith("+", StringComparison.Ordinal) Then
            Cislo = Cislo.Substring(1)
        ElseIf Cislo.StartsWith("00", StringComparison.Ordinal) Then
            Cislo = Cislo.Substring(2)
        ElseIf Regex.IsMatch(Cislo, "\A0[1-9][0-9]{8}\z") Then
            Cislo = "421" & Cislo.Substring(1)
        ElseIf Not Cislo.StartsWith("421", StringComparison.Ordinal) Then
            Return Nothing
        End If

        ' This allows at most 15 digits with no leading zero, so "+0…" and "000…" are rejected.
        If Not Regex.IsMatch(Cislo, "\A[1-9][0-9]{1,14}\z") Then Return Nothing
        ' Slovak numbers must have exactly 9 national digits with a nonzero first digit.
        If Cislo.StartsWith("421", StringComparison.Ordinal) AndAlso Not Regex.IsMatch(Cislo, "\A421[1-9][0-9]{8}\z") Then Return Nothing
        Return Cislo
    End Function

    ''' <summary> Odhad dĺžky podľa 3GPP TS 23.038; znak mimo GSM abecedy obmedzí text na limit pre Unicode. </summary>
    Private Shared Function TextSaZmesti(pText As String) As Boolean
        ' Every character costs at least one point, so a text longer than 612 can never fit and is
        ' rejected before the loop.
        If pText.Length > LimitGsm Then Return False

        Dim Body As Integer
        For Each pZnak As Char In pText
            If GsmZaklad.IndexOf(pZnak) >= 0 Then
                Body += 1
            ElseIf GsmRozsirenie.IndexOf(pZnak) >= 0 Then
                ' Extension characters take an escape plus the character, so they count 2.
                ' Example: 600 base characters and 7 "€" give 614 points, which is over 612.
                Body += 2
            Else
                ' Once any character outside both GSM sets appears, the whole text is judged as
                ' Unicode by its UTF-16 length, so a surrogate pair counts as 2 toward the 268
                ' limit.
                Return pText.Length <= LimitUnicode
            End If
        Next
        Return Body <= LimitGsm
    End Function

#End Region

#Region "Transportná"

    ''' <summary> Vráti hodnotu tokenu, ak je reťazcom; inak Nothing. </summary>
    Private Shared Function CitajRetazec(pHodnota As JToken) As String
        ' Numbers, nulls and objects give Nothing rather than their text form.
        If pHodnota Is Nothing OrElse pHodnota.Type <> JTokenType.String Then Return Nothing
        Return CStr(DirectCast(pHodnota, JValue).Value)
    End Function

#End Region

#Region "Výsledok a audit"

    ''' <summary> Prepustí len známe kódy chýb brány; ostatné nahradí všeobecným kódom. </summary>
    Private Shared Function BezpecnyKodChyby(pTypChyby As String) As String
        ' Unlisted gateway error types collapse to one code, so the codes returned and logged stay
        ' a fixed set.
        Select Case pTypChyby
            Case "unknown_identity", "banned", "invalid_sender", "empty_message", "invalid_phone_number", "disabled_country", "duplicity_message", "admin_not_found", "blacklisted_number", "method_not_allowed", "unknown_action"
                Return pTypChyby
            Case Else
                Return "odmietnuta_branou"
        End Select
    End Function

    Private Function ZapisAVrat(pIdPokusu As Guid, pStav As eStavOdoslania, pKod As String, Optional pHttpStatus As Integer? = Nothing, Optional pIdSpravy As String = Nothing) As VysledokOdoslania

        Return ZapisAVrat(AdresarLogu, pIdPokusu, pStav, pKod, pHttpStatus, pIdSpravy)
    End Function

    ''' <summary> Zapíše riadok do logu, ak je adresár známy, a vráti výsledok. </summary>
    Private Shared Function ZapisAVrat(pAdresarLogu As String, pIdPokusu As Guid, pStav As eStavOdoslania, pKod As String, pHttpStatus As Integer?, pIdSpravy As String) As VysledokOdoslania

        ' With no log directory nothing is written, and the result reports that.
        Dim LogZapisany As Boolean = pAdresarLogu IsNot Nothing AndAlso ZapisLog(pAdresarLogu, pIdPokusu, pStav, pKod, pHttpStatus, pIdSpravy)

        Return New VysledokOdoslania(pStav, pKod, pIdSpravy, pHttpStatus, pIdPokusu, LogZapisany)
    End Function

    ''' <summary> Zapisuje riadok auditného logu. Pri chybe zápisu vráti False. </summary>
    Private Shared Function ZapisLog(pAdresarLogu As String, pIdPokusu As Guid, pStav As eStavOdoslania, pKod As String, pHttpStatus As Integer?, pIdSpravy As String) As Boolean

        Dim Teraz As DateTimeOffset = DateTimeOffset.UtcNow
        ' The date is in UTC, so a new file starts at UTC midnight, not local midnight.
        Dim Datum As String = Teraz.ToString("yyyyMMdd", CultureInfo.InvariantCulture)
        Dim Cesta As String = Path.Combine(pAdresarLogu, $"sms_bulkgate_{Datum}_{IdBehu}.log")
        Dim Http As String = If(pHttpStatus.HasValue, pHttpStatus.Value.ToString(CultureInfo.InvariantCulture), "-")
        ' A message id from the gateway is logged only if it matches a short token pattern, so its
        ' text cannot add line breaks or fields to the log.
        Dim Sms As String = If(pIdSpravy IsNot Nothing AndAlso Regex.IsMatch(pIdSpravy, "\A[A-Za-z0-9_.-]{1,128}\z"), pIdSpravy, "-")
        Dim Riadok As String = $"{Teraz.ToString("O", CultureInfo.InvariantCulture)} pokus={pIdPokusu:N} stav={pStav} kod={pKod} http={Http} sms_id={Sms}"

        Try
            SyncLock ZamokLogu
                ' The directory is recreated if it was removed while the process runs. If it
                ' exists, this does nothing.
                Directory.CreateDirectory(pAdresarLogu)
                File.AppendAllText(Cesta, Riadok & Environment.NewLine, Encoding.UTF8)
            End SyncLock
            Return True
        Catch ex As IO.IOException
            Return False
        Catch ex As UnauthorizedAccessException
            Return False
        Catch ex As SecurityException
            Return False
        End Try
    End Function

#End Region

#End Region
End Class
