' Records HTTP requests, responses and exceptions as one JSON object per line in a daily file,
' hiding sensitive values. Zacni or ZacniAsync opens a Zaznam when Zapnute is set. That Zaznam
' keeps a correlation id, a stopwatch and a growing set of secret values learned from URLs,
' headers and bodies, and Dokonci or ZapisChybu later writes the matching response or exception
' line under the same id. Every failure inside the logging is caught and reported through Trace,
' so it never reaches the HTTP caller.
Imports System.Collections.Concurrent
Imports System.Diagnostics
Imports System.IO
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json

''' <summary>
''' Produkčná diagnostika HTTP komunikácie voči API.
''' </summary>
Public NotInheritable Class SAPIHttpDiagnostika
    ''' <summary>
    ''' Checked only when a record is started; a Zaznam that already exists still writes its
    ''' response after logging is switched off.
    ''' </summary>
    Public Shared Property Zapnute As Boolean
    Private Sub New()
    End Sub


    ''' <summary>
    ''' Holds the state of one request. Secrets learned while masking the request stay in
    ''' tajneHodnoty, so the response and exception lines also hide them.
    ''' </summary>
    Public NotInheritable Class Zaznam
        Private ReadOnly id As string
        Private ReadOnly metoda As string
        Private ReadOnly adresa As string
        Private ReadOnly stopky As Stopwatch
        Private ReadOnly tajneHodnoty As HashSet(Of string)


        Friend Sub New(metoda As String, adresa As String, hlavicky As IDictionary(Of String, IEnumerable(Of String)), telo As String, protokol As String)
            Me.id = guid.NewGuid.ToString("D")
            Me.stopky = Stopwatch.StartNew()
            ' Secrets are matched case-sensitively.
            Me.tajneHodnoty = new HashSet(Of String)(StringComparer.Ordinal)
            Me.metoda = metoda
            ' These first two calls discard their results and only seed tajneHodnoty from the URL
            ' and body. The header masking and the second masking of body and URL that follow can
            ' then hide secrets from every source.
            ZamaskujAdresu(adresa)
            ZamaskujText(telo)
            Dim zamaskovaneHlavicky = ZamaskujHlavicky(hlavicky)
            Dim zamaskovaneTelo = ZamaskujText(telo)
            Me.adresa = ZamaskujAdresu(adresa)
            SAPIHttpDiagnostika.Zapis(New With {.typ = "request", .id = Me.id, .casUtc = date.UtcNow.ToString("o"), .metoda = metoda, .url = Me.adresa, .httpVersion = protokol, .headers = zamaskovaneHlavicky, .body = zamaskovaneTelo})
        End Sub


        ''' <summary>
        ''' Merges the response and content headers and converts the status to its numeric code; any
        ''' failure, including a null response, is caught and goes to ChybaLogu.
        ''' </summary>
        Public Sub Dokonci(response As HttpResponseMessage, telo As String)
            Try
                Me.Dokonci(CInt(response.StatusCode), SAPIHttpDiagnostika.DajHlavicky(response.Headers, response.Content?.Headers), telo, response.ReasonPhrase, response.Version.ToString())
            Catch ex As Exception
                SAPIHttpDiagnostika.ChybaLogu(ex)
            End Try
        End Sub


        Public Sub Dokonci(status As Integer, hlavicky As IDictionary(Of String, IEnumerable(Of String)), telo As String, Optional dovod As String = Nothing, Optional protokol As String = Nothing)
            Try
                ' First pass only collects secret values from the body, so header masking sees
                ' them; the body is then masked again including any secrets learned from the
                ' headers.
                ZamaskujText(telo)
                Dim zamaskovaneHlavicky = ZamaskujHlavicky(hlavicky)
                Dim zamaskovaneTelo = ZamaskujText(telo)
                SAPIHttpDiagnostika.Zapis(New With {.typ = "response", .id = Me.id, .casUtc = date.UtcNow.ToString("o"), .metoda = Me.metoda, .url = Me.adresa, .status = status, .reason = ZamaskujText(dovod), .httpVersion = protokol, .trvanieMs = Me.stopky.ElapsedMilliseconds, .headers = zamaskovaneHlavicky, .body = zamaskovaneTelo})
            Catch ex As Exception
                SAPIHttpDiagnostika.ChybaLogu(ex)
            End Try
        End Sub


        Public Sub ZapisChybu(ex As Exception)
            Try
                ' ex.ToString() includes the messages and stack trace, so it is masked against all
                ' secrets known for this request.
                SAPIHttpDiagnostika.Zapis(New With {.typ = "exception", .id = Me.id, .casUtc = date.UtcNow.ToString("o"), .metoda = Me.metoda, .url = Me.adresa, .trvanieMs = Me.stopky.ElapsedMilliseconds, .exceptionType = ex.GetType().FullName, .[error] = ZamaskujText(ex.ToString())})
            Catch ex2 As Exception
                SAPIHttpDiagnostika.ChybaLogu(ex2)
            End Try
        End Sub


        ''' <summary>
        ''' Stores the whole value and, when it contains an inner space, the part after the first
        ''' space. For example, "Bearer abc" stores both "Bearer abc" and "abc", so the bare token
        ''' is hidden wherever it appears.
        ''' </summary>
        Private Sub ZapamatajTajnuHodnotu(hodnota As String)
            If string.IsNullOrEmpty(hodnota) Then Return
            Me.tajneHodnoty.Add(hodnota)
            Dim pozicia = hodnota.IndexOf(" "c)
            If pozicia > 0 AndAlso pozicia < hodnota.Length - 1 Then
                Me.tajneHodnoty.Add(hodnota.Substring(pozicia + 1))
            End If
        End Sub


        ''' <summary>
        ''' A sensitive header collapses to a single marker value and its values become secrets.
        ''' Every remaining header value is then run through ZamaskujText, so secrets seen elsewhere
        ''' are hidden in ordinary headers too.
        ''' </summary>
        Private Function ZamaskujHlavicky(hlavicky As IDictionary(Of String, IEnumerable(Of String))) As Dictionary(Of String, String())
            Dim prepisane = New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)
            If hlavicky Is Nothing Then Return prepisane
            For Each hlavicka In hlavicky
                If SAPIHttpDiagnostika.CitlivyNazov(hlavicka.Key) Then
                    For Each hodnota In hlavicka.Value
                        Me.ZapamatajTajnuHodnotu(hodnota)
                        ' Matches both Cookie and Set-Cookie. Each non-empty value of a name=value
                        ' segment is stored, so "a=1; b=2" stores "1" and "2".
                        If hlavicka.Key.EndsWith("Cookie", StringComparison.OrdinalIgnoreCase) Then
                            For Each polozka In hodnota.Split(";"c)
                                Dim poz = polozka.IndexOf("="c)
                                If poz >= 0 AndAlso poz < polozka.Length - 1 Then
                                    Me.ZapamatajTajnuHodnotu(polozka.Substring(poz + 1).Trim())
                                End If
                            Next
                        End If
                    Next

                    prepisane(hlavicka.Key) = {"[MASKOVANE]"}
                Else
                    prepisane(hlavicka.Key) = hlavicka.Value.ToArray()
                End If
            Next

            ' Takes a snapshot of the keys so the dictionary can be updated inside the loop.
            For Each nazov In prepisane.Keys.ToArray()
                prepisane(nazov) = prepisane(nazov).Select(Function(hodnota) Me.ZamaskujText(hodnota)).ToArray()
            Next

            Return prepisane
        End Function


        ''' <summary>
        ''' Works in two passes. The regex replaces the value of every JSON pair with a sensitive
        ''' name by a quoted marker. Then every known secret is replaced in its raw, JSON-escaped
        ''' and URL-escaped form, longest first. For secrets "abc" and "abcdef", handling "abc"
        ''' first would leave "[MASKOVANE]def".
        ''' </summary>
        Private Function ZamaskujText(text As String) As String
            If text Is Nothing Then Return Nothing
            Dim maskovany = jsonHodnota.Replace(text, Function(shoda)
                                                         ' The captured name still holds JSON escapes;
                                                         ' wrapping it in quotes and deserializing decodes
                                                         ' them before the sensitivity check.
                                                         Dim nazov = JsonConvert.DeserializeObject(Of String)("""" & shoda.Groups("nazov").Value & """")
                                                         If Not SAPIHttpDiagnostika.CitlivyNazov(nazov) Then
                                                             Return shoda.Value
                                                         End If

                                                         Dim hodnota = shoda.Groups("hodnota").Value
                                                         ' Only string values are stored as secrets. If the
                                                         ' string is cut off at the end of the input,
                                                         ' deserializing it fails and the text after the
                                                         ' opening quote is stored instead.
                                                         If hodnota.StartsWith("""", StringComparison.Ordinal) Then
                                                             Try
                                                                 Me.ZapamatajTajnuHodnotu(JsonConvert.DeserializeObject(Of String)(hodnota))
                                                             Catch ex As JsonException
                                                                 Me.ZapamatajTajnuHodnotu(hodnota.Substring(1))
                                                             End Try
                                                         End If
                                                         ' Keeps the name, colon and spacing up to where the
                                                         ' value starts. For example, "password": 123 becomes
                                                         ' "password": "[MASKOVANE]".
                                                         Return shoda.Value.Substring(0, shoda.Groups("hodnota").Index - shoda.Index) & """[MASKOVANE]"""
                                                     End Function)
            For Each tajna In Me.tajneHodnoty.OrderByDescending(Function(x) x.Length)
                Dim json = JsonConvert.SerializeObject(tajna)
                ' A serialized non-empty string is longer than its two quotes; the inner part is
                ' the escaped form as it appears inside JSON text.
                If json.Length > 2 Then
                    maskovany = maskovany.Replace(json.Substring(1, json.Length - 2), "[MASKOVANE]")
                End If

                maskovany = maskovany.Replace(tajna, "[MASKOVANE]")
                maskovany = maskovany.Replace(System.Uri.EscapeDataString(tajna), "[MASKOVANE]")
            Next

            Return maskovany
        End Function


        ''' <summary>
        ''' Masks user info; only the password is stored as a secret. Values of query parameters
        ''' with sensitive names are replaced and stored decoded. The rebuilt URL then goes through
        ''' ZamaskujText for every other known secret.
        ''' </summary>
        Private Function ZamaskujAdresu(url As String) As String
            Dim builder = New UriBuilder(url)
            If Not string.IsNullOrEmpty(builder.userName) OrElse Not string.IsNullOrEmpty(builder.Password) Then
                Me.ZapamatajTajnuHodnotu(builder.Password)
                builder.userName = "[MASKOVANE]"
                builder.Password = "[MASKOVANE]"
            End If
            Dim parametre = builder.Query.TrimStart("?"c).Split("&"c)
            For i = 0 To parametre.Length - 1
                ' A count of 2 keeps values that contain "=" whole; a parameter without "=" yields
                ' one part and is left unchanged.
                Dim cast = parametre(i).Split({"="c}, 2)
                ' The name is unescaped first, so an encoded name is still recognized. For
                ' example, api_key normalizes to apikey and becomes api_key=[MASKOVANE].
                If CitlivyNazov(Uri.UnescapeDataString(cast(0))) AndAlso cast.Length = 2 Then
                    Me.ZapamatajTajnuHodnotu(Uri.UnescapeDataString(cast(1)))
                    parametre(i) = cast(0) & "=[MASKOVANE]"
                End If
            Next
            builder.query = String.Join("&", parametre)
            Return Me.ZamaskujText(builder.Uri.AbsoluteUri)
        End Function
    End Class




    ''' <summary>
    ''' Serializes file appends across threads of this process.
    ''' </summary>
    Private Shared ReadOnly zapisZamok As New Object()
    ''' <summary>
    ''' Matches a quoted JSON name with escapes allowed, a colon, and a value. The value may be a
    ''' string, which may be unterminated at the end of the input, null, true, false, or a number
    ''' with an optional fraction.
    ''' </summary>
    Private Shared ReadOnly jsonHodnota As new Regex("""(?<nazov>(?:\\.|[^""\\])*)""\s*:\s*(?<hodnota>""(?:\\.|[^""\\])*(?:""|$)|null|true|false|-?[0-9]+(?:\.[0-9]+)?)", RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant)


    ''' <summary>
    ''' Returns Nothing when logging is off or construction fails, so callers must test the result
    ''' before calling Dokonci or ZapisChybu.
    ''' </summary>
    Public Shared Function Zacni(metoda As string, adresa As string, hlavicky As IDictionary(Of string, IEnumerable(Of string)), telo As string, Optional protokol As string = Nothing) As Zaznam
        If Not Zapnute Then Return Nothing
        Try
            Return New Zaznam(metoda, adresa, hlavicky, telo, protokol)
        Catch ex As Exception
            ChybaLogu(ex)
            Return nothing
        End Try
    End Function


    ''' <summary>
    ''' Keys are case-insensitive, and content headers are copied second, so they overwrite a
    ''' general header of the same name.
    ''' </summary>
    Private Shared Function DajHlavicky(hlavicky As HttpHeaders, obsah As HttpHeaders) As Dictionary(Of string, IEnumerable(Of string))
        Dim vysledok = New Dictionary(Of string, IEnumerable(Of string))(StringComparer.OrdinalIgnoreCase)
        For Each zdroj In {hlavicky, obsah}
            If zdroj Is Nothing Then Continue For
            For Each hlavicka In zdroj
                vysledok(hlavicka.Key) = hlavicka.Value.ToArray()
            Next
        Next
        Return vysledok
    End Function


    Public Shared Async Function ZacniAsync(request As HttpRequestMessage) As Task(Of Zaznam)
        If Not Zapnute Then Return Nothing
        Try
            ' A request without content is logged with an empty body.
            Dim telo = If(request.Content Is Nothing, string.Empty, Await request.Content.ReadAsStringAsync().ConfigureAwait(False))
            ' A missing RequestUri or Method throws here and is caught, yielding Nothing.
            Return SAPIHttpDiagnostika.Zacni(request.Method.Method, request.RequestUri.AbsoluteUri, SAPIHttpDiagnostika.DajHlavicky(request.Headers, request.Content?.Headers), telo, request.Version.ToString())
        Catch ex As Exception
            ChybaLogu(ex)
            Return Nothing
        End Try
    End Function


    Private Shared Function CitlivyNazov(nazov As string) As Boolean
        ' Strips non-alphanumerics and lowercases, so X-API-Key and x_api_key both become xapikey.
        ' A null name becomes empty and is not sensitive.
        Dim zjednoteny = Regex.Replace(If(nazov, string.Empty), "[^a-zA-Z0-9]", string.Empty).ToLowerInvariant()
        ' Page tokens are exempt, although other names ending in token, such as access_token,
        ' count as sensitive.
        If zjednoteny = "pagetoken" OrElse zjednoteny = "nextpagetoken" Then Return False
        Return zjednoteny = "authorization" OrElse zjednoteny = "proxyauthorization" OrElse zjednoteny = "cookie" OrElse zjednoteny = "setcookie" OrElse zjednoteny = "heslo" OrElse zjednoteny = "apikey" OrElse zjednoteny = "xapikey" OrElse zjednoteny.EndsWith("secret", StringComparison.Ordinal) OrElse zjednoteny.EndsWith("password", StringComparison.Ordinal) OrElse zjednoteny.EndsWith("token", StringComparison.Ordinal)
    End Function


    Private Shared Sub Zapis(data As object)
        Try
            ' Serializes outside the lock to keep the locked section short.
            Dim riadok = JsonConvert.SerializeObject(data, Formatting.None) & Environment.NewLine
            SyncLock zapisZamok
                Dim adresar = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Logs", "HTTP")
                Directory.CreateDirectory(adresar)
                ' Creating the directory is harmless when it already exists. The file name uses
                ' the local date while casUtc is in UTC, so files roll over at local midnight.
                ' UTF-8 is written without a byte order mark.
                File.AppendAllText(Path.Combine(adresar, "HTTP_" & DateTime.Today.ToString("yyyyMMdd") & ".jsonl"), riadok, New Text.UTF8Encoding(False))
            End SyncLock
        Catch ex As Exception
            ChybaLogu(ex)
        End Try
    End Sub


    Private Shared Sub ChybaLogu(ex As Exception)
        ' Writes only the exception type name to Trace, not its message.
        Trace.TraceError("HTTP diagnostika zlyhala (" & ex.gettype().Name & ").")
    End Sub
End Class
