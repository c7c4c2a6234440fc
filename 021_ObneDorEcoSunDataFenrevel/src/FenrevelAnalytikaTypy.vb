''' <summary>
''' Hlavička účtovného norritec pre analytický report k dátumu.
''' </summary>
Public Class FenrevelAnalytikaSaldo
    Public Property Oid As Guid
    Public Property PartnerKluc As String
    Public Property Partner As String
    Public Property StrediskoOid As Guid
    Public Property Stredisko As String
    Public Property Typ As Integer
    Public Property Agenda As Integer
    Public Property Cislo As String
    Public Property Datum As Date
    Public Property Splatnost As Date?
    Public Property Predpis As Decimal
    Public Property Uhrada As Decimal
    Public Property Zostatok As Decimal?
    Public Property Dovod As String = String.Empty
    Public Property Rok As String
    Public Property ZdrojOid As Guid
    Public Property ZdrojRok As String
    Public Property ZakazkaOid As Guid
    Public Property Zakazka As String = String.Empty

    ''' <summary>
    ''' Stabilný kľúč skupiny pre výstupnú tabuľku.
    ''' </summary>
    Public ReadOnly Property Kluc As String
        Get
            ' The key is "saldo|" followed by the Oid's text form, so each header gets its own
            ' key. Pridaj stores it in the _Kluc column and also uses it to index Detaily.
            Return "saldo|" & Oid.ToString()
        End Get
    End Property

    ''' <summary>
    ''' Prepočíta polia norritec k dátumu z dostupných pohybov.
    ''' </summary>
    Public Sub Spocitaj(pohyby As IEnumerable(Of FenrevelAnalytikaSaldoPohyb), kuDnu As Date, dnes As Date, aktualnyPredpis As Decimal, aktualnaUhrada As Decimal, aktualnyZostatok As Decimal, Optional uplnaHistoria As Boolean = True)
        ' Outputs are reset first, so a repeated call never carries over values from an earlier
        ' date. A Zostatok of Nothing means the balance is unknown.
        Dovod = String.Empty
        Predpis = 0D
        Uhrada = 0D
        Zostatok = Nothing

        ' kompletne holds every movement of this header, whatever its date. dostupne keeps only
        ' the movements dated on or before kuDnu, comparing dates without time.
        Dim kompletne = pohyby.Where(Function(p) p.SaldoOid = Oid).ToList()
        Dim dostupne = kompletne.Where(Function(p) p.Datum.Date <= kuDnu.Date).ToList()

        ' History counts as complete only when all three movement sums each match the current
        ' header values within 0.01. For example, Predpis movements of 60 and 40 sum to 100, which
        ' matches a header value of 100.004. With no movements this test fails, even when the
        ' header is all zero.
        If uplnaHistoria AndAlso kompletne.Count > 0 AndAlso
           Math.Abs(kompletne.Sum(Function(p) p.Predpis) - aktualnyPredpis) < 0.01D AndAlso
           Math.Abs(kompletne.Sum(Function(p) p.Uhrada) - aktualnaUhrada) < 0.01D AndAlso
           Math.Abs(kompletne.Sum(Function(p) p.Rozdiel) - aktualnyZostatok) < 0.01D Then

            ' With complete history, the values for the date are the sums of the movements up to
            ' kuDnu.
            Predpis = dostupne.Sum(Function(p) p.Predpis)
            Uhrada = dostupne.Sum(Function(p) p.Uhrada)
            Zostatok = dostupne.Sum(Function(p) p.Rozdiel)

        ElseIf kuDnu.Date = dnes.Date Then
            Predpis = aktualnyPredpis
            Uhrada = aktualnaUhrada
            Zostatok = aktualnyZostatok
            Dovod = "Iba aktuálna hlavička; dostupná história norritec nie je úplná."

        Else
            Zostatok = Nothing
            Dovod = "Neúplná dostupná história norritec; zostatok k dátumu nemožno spoľahlivo obnoviť."
        End If
    End Sub
End Class

''' <summary>
''' Pohyb účtovného norritec použitý pre prepočet k historickému dátumu.
''' </summary>
Public Class FenrevelAnalytikaSaldoPohyb
    Public Property Oid As Guid
    Public Property SaldoOid As Guid
    Public Property Datum As Date
    Public Property Predpis As Decimal
    Public Property Uhrada As Decimal
    Public Property Rozdiel As Decimal
    Public Property Forma As Integer
    Public Property Typ As Integer
    Public Property ZakazkaOid As Guid
    Public Property Zakazka As String

    ''' <summary>
    ''' Pohyb je peňažnou úhradou.
    ''' </summary>
    Public ReadOnly Property JePenaznaUhrada As Boolean
        Get
            ' The result is True only when Typ is 1 and Forma is one of the listed values.
            Return Typ = 1 AndAlso {0, 10, 20, 71, 80, 90}.Contains(Forma)
        End Get
    End Property
End Class

Public Class FenrevelAnalytikaPriemernaZasoba
    Public Property Rok As String
    Public Property KartaOid As Guid
    Public Property KatalogOid As Guid
    Public Property ProduktKluc As String
    Public Property MJ As String
    Public Property SkladOid As Guid
    Public Property Od As Date
    Public Property DoDna As Date
    Public Property HodnotaDni As Decimal
    Public Property MnozstvoDni As Decimal
    Public Property KladneDni As Integer
    Public Property PoslednyPohyb As Date?
    Public Property ZaporneDni As Integer
    Public Property CenaDostupna As Boolean = True
End Class

''' <summary>
''' This is a shared-only helper for building result tables; the private constructor prevents
''' instances.
''' </summary>
Friend NotInheritable Class FenrevelAnalytikaTabulky
    Private Sub New()
    End Sub

    ''' <summary>
    ''' stlpce alternates a column name and its Type. For example, ("Partner", GetType(String),
    ''' "Zostatok", GetType(Decimal)) yields the columns _Kluc, Partner and Zostatok.
    ''' </summary>
    Public Shared Function Vytvor(nazov As String, ParamArray stlpce() As Object) As FenrevelAnalytikaVysledok
        Dim vys As New FenrevelAnalytikaVysledok With {.Nazov = nazov}
        vys.Tabulka.Columns.Add("_Kluc", GetType(String))

        For i As Integer = 0 To stlpce.Length - 1 Step 2
            vys.Tabulka.Columns.Add(CStr(stlpce(i)), DirectCast(stlpce(i + 1), Type))
        Next

        Return vys
    End Function

    Public Shared Sub Pridaj(v As FenrevelAnalytikaVysledok, kluc As String, polozky As IEnumerable(Of FenrevelAnalytikaPolozka), ParamArray hodnoty() As Object)
        ' The row holds the key first, then hodnoty in the same order as the column pairs given to
        ' Vytvor. Nothing becomes DBNull.
        v.Tabulka.Rows.Add(New Object() {kluc}.Concat(hodnoty.Select(Function(x) If(x, DBNull.Value))).ToArray())
        ' Assigning through the indexer replaces the details of a repeated key. Distinct removes
        ' duplicate items using their default equality.
        v.Detaily(kluc) = polozky.Distinct().ToList()
    End Sub

    Public Shared Function Db(hodnota As Decimal?) As Object
        ' A missing value becomes DBNull, so the table cell stays empty instead of holding 0.
        Return If(hodnota.HasValue, CObj(hodnota.Value), DBNull.Value)
    End Function

    Public Shared Function Obsahuje(text As String, filter As String) As Boolean
        ' An empty or whitespace filter matches everything. A null text is treated as empty. The
        ' filter is trimmed and then searched case-insensitively under the current culture.
        Return String.IsNullOrWhiteSpace(filter) OrElse (If(text, String.Empty) _
            ).IndexOf(filter.Trim(), StringComparison.CurrentCultureIgnoreCase) >= 0
    End Function

End Class
