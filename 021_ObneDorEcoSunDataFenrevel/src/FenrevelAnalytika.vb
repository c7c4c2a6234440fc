''' <summary>Produktová analytika – parametre výberu obdobia.</summary>
Public Class FenrevelAnalytikaFilter
    ''' <summary>
    ''' Over compares only the calendar days of DatumOd and DatumDo, so a time of day never makes a
    ''' one-day period invalid.
    ''' </summary>
    Public Property DatumOd As Date
    Public Property DatumDo As Date
    Public Property Porovnanie As FenrevelAnalytikaPorovnanie
    ''' <summary>
    ''' These two dates are checked only when Porovnanie is VlastneObdobie; for the other comparison
    ''' modes they may stay Nothing.
    ''' </summary>
    Public Property PorovnanieOd As Date?
    Public Property PorovnanieDo As Date?
    ''' <summary>
    ''' A new filter defaults to the Predaj source with a monthly breakdown; every text criterion
    ''' starts empty rather than Nothing.
    ''' </summary>
    Public Property Zdroj As FenrevelAnalytikaZdroj = FenrevelAnalytikaZdroj.Predaj
    Public Property Clenenie As FenrevelAnalytikaClenenie = FenrevelAnalytikaClenenie.Mesiac
    Public Property Produkt As String = String.Empty
    Public Property KatalogOid As Guid
    Public Property MJ As String = String.Empty
    ''' <summary>
    ''' The key and OID sets are read-only properties: callers fill the existing instances and
    ''' cannot replace them, which is why PreZdroj copies their contents instead of assigning them.
    ''' </summary>
    Public ReadOnly Property KatalogOids As New HashSet(Of Guid)
    Public ReadOnly Property ProduktoveKluce As New HashSet(Of String)
    Public ReadOnly Property PartnerKluce As New HashSet(Of String)
    Public ReadOnly Property SkladOids As New HashSet(Of Guid)
    Public ReadOnly Property StrediskoOids As New HashSet(Of Guid)
    Public ReadOnly Property DokladKluce As New HashSet(Of String)
    Public Property Partner As String = String.Empty
    Public Property Sklad As String = String.Empty
    Public Property Zakazka As String = String.Empty
    Public ReadOnly Property ZakazkaOids As New HashSet(Of Guid)
    Public Property Stredisko As String = String.Empty

    ''' <summary>
    ''' PreZdroj returns an independent copy that differs only in Zdroj; scalar settings are copied
    ''' through the initializer, and each set gets a fresh instance filled from the original, so
    ''' later edits to one filter's sets do not reach the other.
    ''' </summary>
    Public Function PreZdroj(cielovyZdroj As FenrevelAnalytikaZdroj) As FenrevelAnalytikaFilter
        Dim f As New FenrevelAnalytikaFilter With {
            .DatumOd = DatumOd,
            .DatumDo = DatumDo,
            .Zdroj = cielovyZdroj,
            .Clenenie = Clenenie,
            .Produkt = Produkt,
            .KatalogOid = KatalogOid,
            .Partner = Partner,
            .Sklad = Sklad,
            .Stredisko = Stredisko,
            .MJ = MJ,
            .Porovnanie = Porovnanie,
            .PorovnanieOd = PorovnanieOd,
            .PorovnanieDo = PorovnanieDo
        }
        f.Zakazka = Zakazka
        f.ZakazkaOids.UnionWith(ZakazkaOids)
        f.KatalogOids.UnionWith(KatalogOids)
        f.ProduktoveKluce.UnionWith(ProduktoveKluce)
        f.PartnerKluce.UnionWith(PartnerKluce)
        f.SkladOids.UnionWith(SkladOids)
        f.StrediskoOids.UnionWith(StrediskoOids)
        f.DokladKluce.UnionWith(DokladKluce)
        Return f
    End Function

    '' Skontroluje, že dátumy a voľby sú konzistentné (inak vyhodí ArgumentException).
    Public Sub Over()
        ' Enum.IsDefined rejects integers cast to these enums that match no declared member, for
        ' example an out-of-range value from a combo index.
        If Not [Enum].IsDefined(GetType(FenrevelAnalytikaClenenie), Clenenie) OrElse
           Not [Enum].IsDefined(GetType(FenrevelAnalytikaZdroj), Zdroj) OrElse
           Not [Enum].IsDefined(GetType(FenrevelAnalytikaPorovnanie), Porovnanie) Then
            Throw New ArgumentException("Neplatná voľba zdroja / členenia / porovnania.")
        End If
        ' Example: same day with DatumOd at 14:00 and DatumDo at 08:00 passes, because only .Date
        ' is compared.
        If DatumDo.Date < DatumOd.Date Then Throw New ArgumentException("Dátum do nesmie byť pred dátumom od.")
        ' Year 9999 is refused because adding one day to the last day of that year would exceed
        ' the Date range.
        If DatumDo.Year >= 9999 Then Throw New ArgumentException("Dátum do musí umožniť výpočet nasledujúceho dňa.")
        ' Going one year back from year 1 has no valid Date, so the previous-year comparison is
        ' blocked there.
        If Porovnanie = FenrevelAnalytikaPorovnanie.PredchadzajuciRok AndAlso DatumOd.Year <= 1 Then _
            Throw New ArgumentException("Predchádzajúci rok nie je dostupný.")
        ' A custom comparison period needs both bounds and follows the same order and year-9999
        ' rules as the main period.
        If Porovnanie = FenrevelAnalytikaPorovnanie.VlastneObdobie Then
            If Not PorovnanieOd.HasValue OrElse Not PorovnanieDo.HasValue Then _
                Throw New ArgumentException("Zadajte oba dátumy porovnávacieho obdobia.")
            If PorovnanieDo.Value.Date < PorovnanieOd.Value.Date OrElse PorovnanieDo.Value.Year >= 9999 Then _
                Throw New ArgumentException("Porovnávacie obdobie má neplatný rozsah.")
        End If
    End Sub
End Class

''' <summary>Detail dokladu – meno dokladu, dátum a hodnota.</summary>
Public Class FenrevelAnalytikaDoklad
    Public Property Kluc As String
    Public Property Rok As String
    Public Property Oid As Guid
    Public Property Datum As Date
    Public Property DatumVystavenia As Date?
    Public Property PriamaFaOid As Guid
    Public Property ZbernaFaOid As Guid
    Public Property ZbernaFa As FenrevelAnalytikaDoklad
    ''' <summary>
    ''' NadvazujuceDoklady is read-only, so follow-on documents are added to this one list and the
    ''' list itself is never swapped.
    ''' </summary>
    Public ReadOnly Property NadvazujuceDoklady As New List(Of FenrevelAnalytikaDoklad)
    Public Property Cislo As String
    Public Property TypDokladu As String
    Public Property Zdroj As FenrevelAnalytikaZdroj
    Public Property PartnerKluc As String
    Public Property Partner As String
    Public Property Stredisko As String
    Public Property StrediskoOid As Guid
    Public Property FA As Boolean
    Public Property DL As Boolean
    Public Property Hodnota As Decimal
    Public Property Marza As Decimal
    Public Property Stav As String
    Public Property Termin As Date?
    Public Property ObjednavkaOid As Guid
    Public Property NasledujuciDoklad As String
    ''' <summary>
    ''' Faktury starts empty, while the other string properties of a document start as Nothing until
    ''' set.
    ''' </summary>
    Public Property Faktury As String = String.Empty
End Class
