Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
Partial Public Class TlacakJuPenaznyDennik
    Inherits TlacakEcoSun

    ' s14 g012g: the two data sources Tlac's money journal (5501/5502) and tax-base prints (5901-5904) call, which no
    ' part has. They are built from the money journal's items (tPenaznyDennik) with the row builders of .6
    ' (GetKnihaCopyDokladu, GetDokladCopy, GetKratenie*), dajZaklad of .5 and the filters of .7 (fm/fn/fo).

    ''' <summary>The items of the date range (of one agenda when one is given), in date and document order.</summary>
    Private Function DajPolozkyS14(pokladnica As Guid, DatumOd As Date, DatumDo As Date) As List(Of tPenaznyDennik)
        Return UnitOfWorkEcoSun.Query(Of tPenaznyDennik)().Where(Function(p) p.Datum.Date >= DatumOd.Date AndAlso p.Datum.Date <= DatumDo.Date).ToList().
            Where(Function(p) pokladnica = Guid.Empty OrElse p.DennikDoklad.AgendaDennik?.Oid = pokladnica).
            OrderBy(Function(p) p.Datum).ThenBy(Function(p) p.DennikDoklad.CisloDokladu).ThenBy(Function(p) p.Polozka).ToList()
    End Function

    ''' <summary>The money journal, parts 1 and 2: one row per item, its amount in the cash/bank columns of its agenda
    ''' and in the journal columns 14-32 (the item's own S014-S032).</summary>
    Private Function DajPenaznyDennik12cast(pokladnica As Guid, DatumOd As Date, DatumDo As Date) As XPCollectionSunDisplay
        Dim retkol As New XPCollectionSunDisplay(UnitOfWorkEcoSun, GetType(tTlacakPenaznyDennik), False)
        For Each p In DajPolozkyS14(pokladnica, DatumOd, DatumDo).Where(Function(x) x.DennikDoklad.AgendaDennik IsNot Nothing)
            Dim d = p.DennikDoklad, pc = p.PohybClenenie
            retkol.Add(GetKnihaCopyDokladu((p.Prijem, p.PC, p.PrijemCM, dajZaklad(p, True), p.Vydaj, p.VydajCM, dajZaklad(p, False), p.Polozka, p.HS, d.AgendaDennik, p.Zakazka, pc,
                pc?.DruhPohybu, If(pc Is Nothing, CType(0, eJUpohyb), pc.StlpecPohybu), If(pc Is Nothing, eJUprijmyVydavky.Rozuctovanie, pc.PrijemVydaj), If(d.Mena?.KodMeny, CObj("EUR")), d.Kurz,
                d.DruhDokladu?.Druh, d.CisloDokladu, p.Datum, p.Poznamka, d.AgendaDennik.Nazov, p.S014, p.S015, p.S016, p.S018, p.S019, p.S020, p.S021, p.S022, p.S023,
                p.S024, p.S025, p.S026, p.S027, p.S028, p.S029, p.S030, p.S031, p.S032, p.Organizacia?.Nazov)))
        Next
        Return retkol
    End Function

    ''' <summary>The tax base: per item its income/expense base (dajZaklad), and a row for each VAT reduction the item
    ''' carries, under the movement the yearly settings name for it; then the movement kind/column/centre filters.</summary>
    Private Function DajPenaznyDennikZakladDane(pokladnica As Guid, DatumOd As Date, DatumDo As Date) As XPCollectionSunDisplay
        Dim retkol As New XPCollectionSunDisplay(UnitOfWorkEcoSun, GetType(tTlacakPenaznyDennikDoklad), False)
        Dim nast = UnitOfWorkEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalRocna(UnitOfWorkEcoSun.AplikaciaDataEcoSun)
        Dim riadky As New List(Of tTlacakPenaznyDennikDoklad)
        For Each p In DajPolozkyS14(pokladnica, DatumOd, DatumDo)
            Dim d = p.DennikDoklad, pc = p.PohybClenenie
            Dim x As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As tHS, hsCislo As String, zakazka As tPripad, pohybClenenie As tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As eJUpohyb, prijemVydaj As eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String, BezKrateniaZakladu As Boolean, NeuplatnenaDphKoeficient As Decimal, NeuplatnenaDphKratenie As Decimal, Zaklad As Decimal, ZakladPoKrateni As Decimal) =
                (p.Prijem, p.PrijemCM, dajZaklad(p, True), p.Vydaj, p.VydajCM, dajZaklad(p, False), p.Polozka, p.HS, p.HS?.Cislo, p.Zakazka, pc, pc?.NazovPohybu, pc?.DruhPohybu,
                 If(pc Is Nothing, CType(0, eJUpohyb), pc.StlpecPohybu), If(pc Is Nothing, eJUprijmyVydavky.Rozuctovanie, pc.PrijemVydaj), If(d.Mena?.KodMeny, CObj("EUR")), d.Kurz, d.DruhDokladu?.Druh,
                 d.CisloDokladu, d.Nezaradeny, p.Datum, p.PC, p.Poznamka, d.AgendaDennik?.Nazov, p.Organizacia?.Nazov,
                 p.BezKrateniaZakladuZakladna Or p.BezKrateniaZakladuZnizena Or p.BezKrateniaZakladuZnizena2 Or p.BezKrateniaZakladuNulova,
                 p.NeuplatnenaDphKoeficient, p.NeuplatnenaDphKratenie, p.Zaklad, p.ZakladPoKrateni)
            Dim zaklad As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As tHS, hsCislo As String, zakazka As tPripad, pohybClenenie As tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As eJUpohyb, prijemVydaj As eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String) =
                (x.prijem, x.prijemCM, x.prijemZakladDane, x.vydaj, x.vydajCM, x.vydajZakladDane, x.polozka, x.hs, x.hsCislo, x.zakazka, x.pohybClenenie, x.pohybClenenieNazovPohybu, x.druhPohybu,
                 x.stlpecPohybu, x.prijemVydaj, x.kodMeny, x.kurzPrepoctu, x.druhDokladu, x.cisloDokladu, x.nezaradeny, x.datum, x.poradoveCislo, x.text, x.pokladna, x.adresant)
            riadky.Add(GetDokladCopy(zaklad))
            If JeKrateniaKoeficientom(x) AndAlso nast.KoeficientPohybDPH IsNot Nothing Then riadky.Add(GetDokladCopy(GetKratenieKoeficientom(x, nast.KoeficientPohybDPH)))
            If JeKrateniaBezKrateniaZakladu(x) AndAlso nast.KratenieBezZakladuPohyb IsNot Nothing Then riadky.Add(GetDokladCopy(GetKratenieBezKrateniaZakladu(x, nast.KratenieBezZakladuPohyb)))
            ' The reductions by percentage, as .7's fl builds them: the unclaimed VAT, and the base cut off.
            For Each k In {(JeKrateniaSoZakladom(x), nast.KrateniePohybDPH, x.NeuplatnenaDphKratenie, "Krátenie percentom dph"),
                           (JeZakladKrateny(x), nast.KrateniePohybZaklad, x.Zaklad - x.ZakladPoKrateni, "Krátenie percentom základ")}
                If k.Item1 AndAlso k.Item2 IsNot Nothing Then
                    Dim r = zaklad
                    r.prijemZakladDane = 0 : r.vydajZakladDane = k.Item3 : r.hsCislo = x.hs?.Cislo : r.pohybClenenie = k.Item2 : r.pohybClenenieNazovPohybu = k.Item2.NazovPohybu
                    r.druhPohybu = k.Item2.DruhPohybu : r.stlpecPohybu = k.Item2.StlpecPohybu : r.prijemVydaj = k.Item2.PrijemVydaj : r.text = k.Item4
                    riadky.Add(GetDokladCopy(r))
                End If
            Next
        Next
        ' The chosen movement kinds, columns (by description) and cost centres, when their boxes are ticked.
        If BCheckEditDruhPohybu.Checked Then riadky = riadky.Where(AddressOf New fm(Nothing) With {.bbh = BCheckedComboBoxEditDruhPohybu.Properties.Items.GetCheckedValues()}.bbi).ToList()
        If BCheckEditStlpecPohybu.Checked Then riadky = riadky.Where(AddressOf New fn(Nothing) With {.bbj = BCheckedComboBoxEditStlpecPohybu.Properties.Items.GetCheckedValues()}.bbk).ToList()
        If BCheckEditHS.Checked Then riadky = riadky.Where(AddressOf New fo(Nothing) With {.bbl = BCheckedComboBoxEditHS.Properties.Items.GetCheckedValues()}.bbm).ToList()
        retkol.AddRange(riadky)
        Return retkol
    End Function

End Class
End Namespace
