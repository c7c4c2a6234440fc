''' <summary>
''' Orientačná alokácia hrubého FENREVEL zisku do našej účtovnej reality PU.
''' Nie je to výpočet zisku konkrétneho produktu a nepoužíva div/0.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaZiskovost
    ''' <summary>
    ''' Private constructor: the class exposes only shared members and is never instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Lists the supplier analytics sources plus accounting (PU), all of which must be loaded
    ''' before a profit estimate; a new array is built on every access.
    ''' </summary>
    Public Shared ReadOnly Property Zdroje As FenrevelAnalytikaZdroj()
        Get
            Return (FenrevelAnalytikaDodavatelia.Zdroje _
                    .Concat(New FenrevelAnalytikaZdroj() {FenrevelAnalytikaZdroj.Uctovnictvo}) _
                    ).ToArray()
        End Get
    End Property

    ''' <summary>
    ''' Returns true only for the four views that Vytvor in this class builds: product, partner and
    ''' supplier profit, and the PU reconciliation.
    ''' </summary>
    Public Shared Function JePohlad(p As FenrevelAnalytikaPohlad) As Boolean
        Return New FenrevelAnalytikaPohlad() {FenrevelAnalytikaPohlad.ZiskProdukty, FenrevelAnalytikaPohlad.ZiskPartneri, FenrevelAnalytikaPohlad.ZiskDodavatelia, FenrevelAnalytikaPohlad.ZosuladeniePU}.Contains(p)
    End Function

    Public Shared Function Vytvor(data As FenrevelAnalytikaData, filter As FenrevelAnalytikaFilter, pohlad As FenrevelAnalytikaPohlad) As FenrevelAnalytikaVysledok
        ' Precondition: every source in Zdroje must already be loaded in data, otherwise an
        ' ArgumentException asks the user to reload them.
        If Not Zdroje.All(Function(z) data.NacitaneZdroje.Contains(z)) Then Throw New ArgumentException("Pre odhad zisku znova načítajte FENREVEL zdroje aj PU.")
        ' The base filter copies only the date range and Clenenie from the user's filter and
        ' forces the sales source. Every other criterion is dropped, so the margin and the PU
        ' result cover the whole firm.
        Dim zdrojFenrevel = New FenrevelAnalytikaFilter With {.DatumOd = filter.DatumOd, .DatumDo = filter.DatumDo, .Zdroj = FenrevelAnalytikaZdroj.Predaj, .Clenenie = filter.Clenenie}
        Dim fenrevelPolozky = FenrevelAnalytikaVypocty.Vyber(data, zdrojFenrevel)
        ' PU items use the same base filter switched to the accounting source, so both sides of
        ' the gap share one date range.
        Dim pu = FenrevelAnalytikaVypocty.Vyber(data, zdrojFenrevel.PreZdroj(FenrevelAnalytikaZdroj.Uctovnictvo))
        Dim ocakavanyZisk = fenrevelPolozky.Sum(Function(p) p.Marza)
        Dim zaucteny = pu.Sum(Function(p) p.Hodnota - p.Naklady)
        ' Gap between expected and booked profit, for example a margin of 1000 minus a booked PU
        ' result of 700 gives 300 to allocate.
        Dim rozdiel = ocakavanyZisk - zaucteny
        Dim vys = New FenrevelAnalytikaVysledok With {.Nazov = "Orientačný zisk po zosúladení s PU"}
        vys.Tabulka.Columns.Add("_Kluc", GetType(String))
        vys.Tabulka.Columns.Add("Skupina", GetType(String))
        For Each n In {"Hodnota", "Marža", "Podiel kladných tržieb %", "Alokovaný rozdiel FENREVEL / PU", "Orientačný zisk", "Orientačný zisk % tržieb"}
            vys.Tabulka.Columns.Add(n, GetType(Decimal))
        Next

        If pohlad = FenrevelAnalytikaPohlad.ZosuladeniePU Then
            ' The single reconciliation row shows the booked PU result as its profit, because
            ' the full gap is subtracted from the whole FENREVEL margin.
            vys.Tabulka.Rows.Add("zaklad", "Celý dostupný rozsah: FENREVEL marža → PU výsledok", fenrevelPolozky.Sum(Function(p) p.Hodnota), ocakavanyZisk, 100D, rozdiel, zaucteny, DBNull.Value)
            vys.Detaily("zaklad") = pu
        Else
            ' Weight base sums only positive sales values, so returns add nothing and cannot
            ' shrink the total.
            Dim kladne = fenrevelPolozky.Sum(Function(p) Math.Max(0D, p.Hodnota))
            Dim detailVysledky As New Dictionary(Of FenrevelAnalytikaPolozka, String)
            Dim nazvySkupin As New Dictionary(Of String, String)
            Dim vyber As List(Of FenrevelAnalytikaPolozka)
            If pohlad = FenrevelAnalytikaPohlad.ZiskDodavatelia Then
                ' Supplier groups are built on the base filter, and each sales item is mapped to
                ' its group key. An item in several groups keeps the last key assigned.
                Dim dod = FenrevelAnalytikaDodavatelia.Vytvor(data, zdrojFenrevel, FenrevelAnalytikaPohlad.DodavatelskySortiment)
                For Each r As DataRow In dod.Tabulka.Rows
                    Dim kluc = CStr(r("_Kluc"))
                    nazvySkupin(kluc) = CStr(r("Skupina"))
                    For Each p In dod.Detaily(kluc)
                        detailVysledky(p) = kluc
                    Next
                Next
                ' The rows themselves come from the user-filtered supplier view; items appearing
                ' in several groups are counted once.
                vyber = FenrevelAnalytikaDodavatelia.Vytvor(data, filter, FenrevelAnalytikaPohlad.DodavatelskySortiment).Detaily.Values.SelectMany(Function(pp) pp).Distinct().ToList()
            Else
                vyber = FenrevelAnalytikaVypocty.Vyber(data, filter)
            End If
            ' The grouping key is the partner, the supplier group from the base mapping, or the
            ' product, depending on the view.
            For Each g In vyber.GroupBy(Function(p) If(pohlad = FenrevelAnalytikaPohlad.ZiskPartneri, p.Doklad.PartnerKluc, If(pohlad = FenrevelAnalytikaPohlad.ZiskDodavatelia, detailVysledky(p), p.ProduktKluc)))
                Dim detaily = g.ToList()
                ' The display name is taken from the group's most recent document.
                Dim posledny = detaily.OrderByDescending(Function(x) x.Doklad.Datum).First()
                ' Group share of positive sales: 200 out of 1000 gives 0.2, and with a gap of 300
                ' the group receives 60. With no positive sales the share is 0.
                Dim podiel = If(kladne <= 0D, 0D, detaily.Sum(Function(x) Math.Max(0D, x.Hodnota)) / If(kladne > 0D, kladne, 1D))
                Dim alokovane = rozdiel * podiel
                Dim hod = detaily.Sum(Function(x) x.Hodnota)
                Dim marza = detaily.Sum(Function(x) x.Marza)
                ' Percent of orientational profit against group value; an empty result becomes
                ' DBNull in the row.
                Dim hotovePercento = FenrevelAnalytikaVypocty.Percento(marza - alokovane, hod)
                Dim nazov = If(pohlad = FenrevelAnalytikaPohlad.ZiskPartneri, posledny.Doklad.Partner, If(pohlad = FenrevelAnalytikaPohlad.ZiskDodavatelia, nazvySkupin(g.Key), posledny.Kod & " " & posledny.Produkt & " / " & posledny.MJ))
                vys.Tabulka.Rows.Add(g.Key, nazov, hod, marza, podiel * 100D, alokovane, marza - alokovane, If(hotovePercento.HasValue, CObj(hotovePercento.Value), DBNull.Value))
                vys.Detaily(g.Key) = detaily
            Next
            ' Without positive sales nothing can be distributed, so the whole gap goes to its own
            ' row, and that row's details show the PU items.
            If kladne = 0D Then
                vys.Tabulka.Rows.Add("nealokovane", "Nealokovaný rozdiel – chýbajú kladné tržby", 0D, 0D, DBNull.Value, rozdiel, -rozdiel, DBNull.Value)
                vys.Detaily("nealokovane") = pu
            End If
        End If
        ' Only the default view is sorted by profit descending; the row order in the table stays
        ' as added.
        vys.Tabulka.DefaultView.Sort = "[Orientačný zisk] DESC"
        vys.Poznamka = "Orientačná alokácia, nie preukázaný čistý zisk konkrétneho produktu. Základ je celý dostupný rozsah dátumov predaja a PU bez produktového/partnerského/skladového/strediskového filtra, stále pod pôvodnými záznamovými právami. Rozdiel = hrubá FENREVEL marža − zaúčtovaný PU výsledok. Rozdelí sa podľa podielu kladných tržieb; vratky nezvyšujú váhu. Zahŕňa réžiu, iné výnosy, dane a časové/nezaúčtované rozdiely, preto sa neoznačuje ako meraná réžia. Náklady tovaru sa z marže neodpočítajú druhýkrát. Vybrané skupiny používajú ten istý firemný základ, filter ho neprepočíta. Celý výber bez filtrov vrátane nealokovaného rozdielu sa rovná dostupnému PU výsledku. Dodávatelia používajú sortimentové skupiny vrátane spoločného sortimentu, bez domysleného pôvodu. Kontrola základu zobrazuje PU položky; ostatné detaily predaj."
        ' A note is appended when the selection contains no PU items.
        If pu.Count = 0 Then vys.Poznamka &= " PU nemá vo výbere účtovné položky: nula je iba evidovaný stav, nie potvrdený skutočný zisk; pre ekonomické posúdenie najprv overte zaúčtovanie."
        ' Data warnings follow the note, one per line.
        If data.Upozornenia.Count > 0 Then vys.Poznamka &= Environment.NewLine & String.Join(Environment.NewLine, data.Upozornenia)
        Return vys
    End Function
End Class
