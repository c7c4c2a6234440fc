' Imports weekly commodity prices from the public data.statistics.sk API into tCenaPaliva records
' through an XPO unit of work. Main stores the unit of work, and FetchData reads the list of week
' keys. For each of the last six years it then requests the dataset in batches of weeks and passes
' each response to NacitajDataRoot. NacitajDataRoot maps the values to weeks and commodities,
' converts week keys to ISO Monday dates, and creates or updates prices. Failures are not thrown
' to the caller: each step writes the text into the shared OdpovedChyba field, FetchData stops
' once it is set, and Main returns it through in_Chyby.
Imports System.Globalization
Imports System.Net.Http
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Esc

''' <summary>
''' Both fields are shared by every method, so Main must set Uow before any other member runs.
''' </summary>
Module Program
    Private Uow As UnitOfWorkSelneRix
    ''' <summary>
    ''' Nothing means no error so far. The download and parse methods set this field instead of
    ''' throwing, and FetchData checks it with IsNullOrWhiteSpace to stop early.
    ''' </summary>
    Private OdpovedChyba As String = Nothing

    ''' <summary>
    ''' The caller gets Nothing in in_Chyby on success and the error text otherwise; any exception
    ''' reaching this point is turned into text rather than rethrown.
    ''' </summary>
    Public Sub Main(in_uow As UnitOfWorkSelneRix, ByRef in_Chyby As String)
        Uow = in_uow
        Try
            FetchData()
        Catch ex As Exception
            OdpovedChyba = ex.ToString()
        End Try
        in_Chyby = OdpovedChyba
    End Sub

    Private Sub FetchData()
        Dim nRok As Integer
        Try
            ' Nastavenie protokolu na TLS 1.2
            Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

            ' Six years are covered, including the current one: in year Y the loop runs from Y-5
            ' through Y.
            Dim nRokOd As Integer = Date.Today.Year - 5
            Dim nRokDo As Integer = Date.Today.Year
            ' The dimension endpoint lists every week key; only its category index is used, to get
            ' the keys in index order.
            Dim dimRoot As DimensionRoot = StiahniDimenziu("https://data.statistics.sk/api/v2/dimension/sp0207ts/sp0207ts_tyz?lang=sk")

            ' A failed download has already set OdpovedChyba, so the generic message only appears
            ' when the body deserialized to Nothing without an error.
            If dimRoot Is Nothing Then
                If String.IsNullOrWhiteSpace(OdpovedChyba) Then OdpovedChyba = "Nepodarilo sa načítať dimenziu týždňov."
                Exit Sub
            End If

            Dim vsetkyTyzdne As List(Of String) = GetDimensionKeys(dimRoot)

            For nRok = nRokOd To nRokDo

                ' Keys are matched on the text of their leading year, and sorting by string puts
                ' them in week order when the week part has a fixed width.
                Dim tyzdneRoka = vsetkyTyzdne.Where(Function(t) t IsNot Nothing AndAlso t.Length >= 4 AndAlso t.StartsWith(nRok.ToString())).OrderBy(Function(t) t).ToList()
                If tyzdneRoka.Count = 0 Then Continue For

                Dim i As Integer = 0
                ' Weeks are requested at most 20 per call and comma-joined into the URL path; 52
                ' weeks give batches of 20, 20 and 12, so three requests.
                While i < tyzdneRoka.Count
                    Dim davka = tyzdneRoka.Skip(i).Take(20).ToList()
                    i += 20
                    Dim tydzdenParam As String = String.Join(",", davka)
                    Dim apiUrl As String = $"https://data.statistics.sk/api/v2/dataset/sp0207ts/{tydzdenParam}/all?lang=sk"
                    Dim datasetRoot As Root = StiahniDataset(apiUrl)

                    ' A Nothing result with no error text just skips the batch. With error text
                    ' the import stops, and batches already processed stay committed by
                    ' NacitajDataRoot.
                    If datasetRoot Is Nothing Then
                        If Not String.IsNullOrWhiteSpace(OdpovedChyba) Then Exit Sub
                    Else
                        NacitajDataRoot(datasetRoot)
                        If Not String.IsNullOrWhiteSpace(OdpovedChyba) Then Exit Sub
                    End If
                End While

                If Not String.IsNullOrWhiteSpace(OdpovedChyba) Then Exit Sub
            Next

        Catch ex As Exception
            OdpovedChyba = ex.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Fetches one dataset synchronously with a new HttpClient and a 30-second timeout. The body is
    ''' read before the status check so that a non-success reply records code, reason and body.
    ''' Transport, timeout and JSON errors land in the same field, and the caller always sees
    ''' Nothing on failure.
    ''' </summary>
    Private Function StiahniDataset(apiUrl As String) As Root
        Try
            Using client As New HttpClient()
                client.Timeout = TimeSpan.FromSeconds(30)
                Dim response = client.GetAsync(apiUrl).GetAwaiter().GetResult()
                Dim jsonString = response.Content.ReadAsStringAsync().GetAwaiter().GetResult()

                If Not response.IsSuccessStatusCode Then
                    OdpovedChyba = $"HTTP {CInt(response.StatusCode)} - {response.ReasonPhrase}" & vbCrLf & jsonString
                    Return Nothing
                End If

                Dim root = JsonConvert.DeserializeObject(Of Root)(jsonString)
                Return root
            End Using
        Catch ex As Exception
            OdpovedChyba = ex.ToString()
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same flow as StiahniDataset, deserializing into DimensionRoot instead.
    ''' </summary>
    Private Function StiahniDimenziu(apiUrl As String) As DimensionRoot
        Try
            Using client As New HttpClient()
                client.Timeout = TimeSpan.FromSeconds(30)
                Dim response = client.GetAsync(apiUrl).GetAwaiter().GetResult()
                Dim jsonString = response.Content.ReadAsStringAsync().GetAwaiter().GetResult()

                If Not response.IsSuccessStatusCode Then
                    OdpovedChyba = $"HTTP {CInt(response.StatusCode)} - {response.ReasonPhrase}" & vbCrLf & jsonString
                    Return Nothing
                End If

                Dim root = JsonConvert.DeserializeObject(Of DimensionRoot)(jsonString)
                Return root
            End Using
        Catch ex As Exception
            OdpovedChyba = ex.ToString()
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Turns one dataset response into price rows and commits them; it returns without changes if
    ''' the week or commodity dimension, or the value list, is missing.
    ''' </summary>
    Private Sub NacitajDataRoot(dataset As Root)
        Try
            If dataset Is Nothing OrElse dataset.dimension Is Nothing OrElse dataset.value Is Nothing Then Exit Sub

            If Not dataset.dimension.ContainsKey("sp0207ts_tyz") Then Exit Sub
            If Not dataset.dimension.ContainsKey("sp0207ts_ukaz") Then Exit Sub

            Dim dimTyzden = dataset.dimension("sp0207ts_tyz")
            Dim dimKomoditu = dataset.dimension("sp0207ts_ukaz")

            ' The value list is flat, so the key order from GetCategoryKeys decides which week and
            ' commodity each value belongs to.
            Dim vsetkyTyzdne = GetCategoryKeys(dimTyzden)
            Dim vsetkyKomodity = GetCategoryKeys(dimKomoditu)
            Dim mapaKomodift = GetCategoryLabels(dimKomoditu)

            ' poradie walks value with weeks as the outer index and commodities as the inner one:
            ' with 3 commodities, the second week's second commodity is value(1*3+1) = value(4).
            Dim poradie As Integer = 0
            ' Calendar mode compares only the year number; otherwise the exact start date of the
            ' application's year is used, and the unused variable keeps its default.
            Dim rocnyRezim As Boolean = Uow.AplikaciaData.ROT.AppRok.JeKalendarny
            Dim zaciatokRoka As Integer = Nothing
            Dim zaciatokRokuData As Date = Nothing

            If rocnyRezim Then
                zaciatokRoka = CInt(Uow.AplikaciaData.ROT.AppRok.Rok)
            Else
                zaciatokRokuData = Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date
            End If

            ' Counts rows created or actually changed since the last commit; existing rows left
            ' unchanged are not counted.
            Dim importovane As Integer = 0
            For Each tyzden In vsetkyTyzdne
                For Each komodita In vsetkyKomodity

                    ' Exit For leaves only the commodity loop, but each later week hits this check
                    ' at once, so a short value list ends processing without an error.
                    If poradie >= dataset.value.Count Then Exit For

                    Dim hodnotaRaw = dataset.value(poradie)
                    ' The index advances before any Continue For below, so skipped entries never
                    ' shift which week and commodity later values belong to.
                    poradie += 1

                    If hodnotaRaw Is Nothing Then Continue For

                    Dim cenaVysk As Decimal
                    ' Formatting and parsing with the invariant culture reads a decimal point the
                    ' same way on any system locale; non-numeric entries are skipped.
                    If Not Decimal.TryParse(Convert.ToString(hodnotaRaw, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, cenaVysk) Then Continue For
                    ' The first four characters are the year and the rest the week number, so
                    ' 202405 gives year 2024, week 5.
                    If String.IsNullOrWhiteSpace(tyzden) OrElse tyzden.Length < 6 Then Continue For

                    Dim rok As Integer
                    If Not Integer.TryParse(tyzden.Substring(0, 4), rok) Then Continue For
                    Dim cisloTyzdna As Integer
                    If Not Integer.TryParse(tyzden.Substring(4), cisloTyzdna) Then Continue For

                    Dim pociatokTyzdna = GetStartOfIsoWeek(rok, cisloTyzdna)
                    If rocnyRezim Then
                        If pociatokTyzdna.Year < zaciatokRoka Then
                            ' An earlier week is skipped, not the whole batch: week 1 often starts
                            ' in the previous December and comes first in the batch.
                            Continue For
                        End If
                    Else
                        ' In fiscal-year mode a week whose Monday falls before the application
                        ' year's start date is skipped.
                        If pociatokTyzdna < zaciatokRokuData Then
                            Continue For
                        End If
                    End If

                    Dim palivo As tPalivo = DajDruhPaliva(komodita)
                    ' Commodities without a tPalivo mapped through StatistikaUkaz are not stored,
                    ' and neither are zero prices.
                    If palivo Is Nothing OrElse cenaVysk = 0 Then Continue For

                    Dim menaZaMJ As String = Nothing
                    If mapaKomodift.ContainsKey(komodita) Then
                        menaZaMJ = DajMenuZaKomoditu(mapaKomodift(komodita))
                    End If

                    ' An existing row is found by fuel and the week's Monday; if several match,
                    ' the one with the lowest Oid is updated.
                    Dim criteria = CriteriaOperator.Parse($"{NameOf(tCenaPaliva.PalivoDruh)}=? And {NameOf(tCenaPaliva.PalivoCenaPlatiOd)}=?", palivo.Oid, pociatokTyzdna.Date)
                    Dim storedCenaPaliva As New XPCollection(Of tCenaPaliva)(Uow, criteria)
                    storedCenaPaliva.Sorting.Add(New SortProperty(NameOf(XPObjectBase.Oid), DevExpress.Xpo.DB.SortingDirection.Ascending))
                    Dim cenaPaliva As tCenaPaliva = storedCenaPaliva.FirstOrDefault
                    If cenaPaliva Is Nothing Then
                        cenaPaliva = New tCenaPaliva(Uow) With {
                            .PalivoCenaPlatiOd = pociatokTyzdna.Date,
                            .PalivoCenaVyska = cenaVysk,
                            .PalivoDruh = palivo,
                            .MenaZaMJ = menaZaMJ,
                            .ImportStatistika = True
                        }
                        importovane += 1
                    Else
                        Dim bolaZmena As Boolean = False

                        If cenaPaliva.PalivoCenaVyska <> cenaVysk Then
                            cenaPaliva.PalivoCenaVyska = cenaVysk
                            bolaZmena = True
                        End If

                        ' VB string <> treats Nothing and an empty string as equal, so a switch
                        ' between them is not counted as a change.
                        If cenaPaliva.MenaZaMJ <> menaZaMJ Then
                            cenaPaliva.MenaZaMJ = menaZaMJ
                            bolaZmena = True
                        End If

                        If Not cenaPaliva.ImportStatistika Then
                            cenaPaliva.ImportStatistika = True
                            bolaZmena = True
                        End If

                        If bolaZmena Then
                            importovane += 1
                        End If
                    End If

                    ' Commits every 100 created or changed rows and restarts the count, with the
                    ' remainder committed after the loops. If an exception occurs in between, rows
                    ' since the last commit are not committed here and the error goes to
                    ' OdpovedChyba.
                    If importovane < 100 Then Continue For
                    Uow.CommitChanges()
                    importovane = 0

                Next
            Next

            If importovane > 0 Then Uow.CommitChanges()
        Catch ex As Exception
            OdpovedChyba = ex.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Returns category keys in data order. From an index object they are sorted by integer
    ''' position; CInt fails on a non-numeric position, which the caller's catch records. From an
    ''' array they are taken as listed. Any other shape gives an empty list, so no values are read.
    ''' </summary>
    Private Function GetCategoryKeys(dimenzia As Dimension) As List(Of String)
        Dim vysledok As New List(Of String)

        If dimenzia Is Nothing OrElse dimenzia.category Is Nothing Then Return vysledok

        If dimenzia.category.Type = JTokenType.Object Then
            Dim catObj = CType(dimenzia.category, JObject)
            If catObj("index") IsNot Nothing AndAlso catObj("index").Type = JTokenType.Object Then
                Dim indexObj = CType(catObj("index"), JObject)
                vysledok = indexObj.Properties().OrderBy(Function(p) CInt(p.Value)).Select(Function(p) p.Name).ToList()
            End If
        ElseIf dimenzia.category.Type = JTokenType.Array Then
            Dim catArr = CType(dimenzia.category, JArray)
            vysledok = catArr.Select(Function(x) x.ToString()).ToList()
        End If

        Return vysledok
    End Function

    ''' <summary>
    ''' Maps each category key to its label only when category is an object with a label object;
    ''' otherwise the map is empty and every row gets MenaZaMJ Nothing.
    ''' </summary>
    Private Function GetCategoryLabels(dimenzia As Dimension) As Dictionary(Of String, String)
        Dim vysledok As New Dictionary(Of String, String)

        If dimenzia Is Nothing OrElse dimenzia.category Is Nothing Then Return vysledok

        If dimenzia.category.Type = JTokenType.Object Then
            Dim catObj = CType(dimenzia.category, JObject)
            If catObj("label") IsNot Nothing AndAlso catObj("label").Type = JTokenType.Object Then
                Dim labelObj = CType(catObj("label"), JObject)
                For Each prop As JProperty In labelObj.Properties()
                    vysledok(prop.Name) = prop.Value.ToString()
                Next
            End If
        End If

        Return vysledok
    End Function

    ''' <summary>
    ''' Orders the typed index by position, so keys come out in the service's order regardless of
    ''' JSON property order.
    ''' </summary>
    Private Function GetDimensionKeys(dimenzia As DimensionRoot) As List(Of String)
        Dim vysledok As New List(Of String)

        If dimenzia Is Nothing OrElse dimenzia.category Is Nothing OrElse dimenzia.category.index Is Nothing Then Return vysledok

        Dim index = dimenzia.category.index
        vysledok = index.OrderBy(Function(x) x.Value).Select(Function(x) x.Key).ToList()

        Return vysledok
    End Function

    ''' <summary>
    ''' Takes the text inside the first parentheses: "A (B) (C)" splits to "B) ", which is trimmed
    ''' to "B)" and then cut to "B". A label without "(" gives Nothing.
    ''' </summary>
    Private Function DajMenuZaKomoditu(in_popis As String) As String
        Dim vysledok As String

        If String.IsNullOrWhiteSpace(in_popis) Then Return Nothing

        Dim casti = in_popis.Split("("c)

        If casti.Length > 1 Then
            vysledok = casti(1).Trim()
            If vysledok.EndsWith(")") Then
                vysledok = vysledok.Substring(0, vysledok.Length - 1)
            End If
            vysledok = vysledok.Trim()
        Else
            vysledok = Nothing
        End If

        Return vysledok
    End Function

    ''' <summary>
    ''' ISO week 1 always contains 4 January, so its Monday starts week 1. DayOfWeek maps Sunday
    ''' from 0 to 7, so when 4 January is a Sunday the week starts six days earlier, on 29 December.
    ''' A weekNumber past the year's last week simply runs into the next year.
    ''' </summary>
    Private Function GetStartOfIsoWeek(year As Integer, weekNumber As Integer) As Date
        Dim jan4 As New Date(year, 1, 4)
        Dim dayOfWeek As Integer = CInt(jan4.DayOfWeek)
        If dayOfWeek = 0 Then dayOfWeek = 7
        Dim firstMonday As Date = jan4.AddDays(1 - dayOfWeek)
        Return firstMonday.AddDays((weekNumber - 1) * 7)
    End Function

    ''' <summary>
    ''' Finds the fuel whose StatistikaUkaz equals the commodity key, lowest Oid first; a blank key
    ''' or no match gives Nothing.
    ''' </summary>
    Private Function DajDruhPaliva(in_Hodnota As String) As tPalivo
        If String.IsNullOrWhiteSpace(in_Hodnota) Then Return Nothing
        Dim criteria = CriteriaOperator.Parse($"{NameOf(tPalivo.StatistikaUkaz)}=?", in_Hodnota)
        Dim tmpPaliva As New XPCollection(Of tPalivo)(Uow, criteria)
        tmpPaliva.Sorting.Add(New SortProperty(NameOf(XPObjectBase.Oid), DevExpress.Xpo.DB.SortingDirection.Ascending))
        Return tmpPaliva.FirstOrDefault
    End Function

    ''' <summary>
    ''' Dataset response shape: dimension is keyed by dimension id, and value holds the cells as a
    ''' flat list, with Nothing where the JSON has null.
    ''' </summary>
    Public Class Root
        Public Property [class] As String
        Public Property version As String
        Public Property label As String
        Public Property note As String
        Public Property update As String
        Public Property href As String
        Public Property id As List(Of String)
        Public Property size As List(Of Integer)
        Public Property role As Role
        Public Property dimension As Dictionary(Of String, Dimension)
        Public Property value As List(Of Object)
    End Class

    Public Class Dimension
        Public Property label As String
        ''' <summary>
        ''' Kept as a raw JToken because category may be an object or an array, and GetCategoryKeys
        ''' reads either form.
        ''' </summary>
        Public Property category As JToken
    End Class

    Public Class Role
        Public Property [type] As String
        Public Property permissions As List(Of String)
    End Class

    ''' <summary>
    ''' Dimension endpoint response; only category.index is read, mapping each week key to its
    ''' position.
    ''' </summary>
    Public Class DimensionRoot
        Public Property [class] As String
        Public Property version As String
        Public Property label As String
        Public Property note As String
        Public Property category As DimensionCategory
    End Class

    Public Class DimensionCategory
        Public Property index As Dictionary(Of String, Integer)
        Public Property label As Dictionary(Of String, String)
    End Class

End Module
End Namespace
