''' <summary>
''' Builds a stock replenishment proposal. Vytvor checks that the filter covers today's full stock,
''' turns each matching stock card's delivery history into monthly net outflow and, when there is
''' enough history, lets FenrevelAnalytikaPredikcie pick a model whose forecast SumaOdhadu spreads
''' over two spans: lead time plus coverage, then the reserve days. Open purchase and sales orders
''' from data.PlanObjednavky pass through Aktivna and are matched to cards by the KlucKarty key;
''' they supply expected receipts and committed sales. Potreba combines these into a purchase
''' quantity, and each card becomes one table row plus a detail list stored under the same row key.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaPlanZasob

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Forecast and commitments are not added together: the larger of the forecast (zero when
    ''' absent) and the non-negative commitments is taken. The reserve is added, stock and
    ''' non-negative receipts are subtracted, and the result is floored at zero. Example: stock 10,
    ''' forecast 25, commitments 30, receipts 5, reserve 4 gives 30 + 4 − 10 − 5 = 19; with stock 50
    ''' the result is 0.
    ''' </summary>
    Public Shared Function Potreba(stav As Decimal, odhad As Decimal?, zavazne As Decimal, prijmy As Decimal, rezerva As Decimal) As Decimal
        Return Math.Max(0D, Math.Max(odhad.GetValueOrDefault(), Math.Max(0D, zavazne)) + rezerva - stav - Math.Max(0D, prijmy))
    End Function

    ''' <summary>
    ''' A blank filter matches everything. Null text counts as empty, and the trimmed filter is
    ''' searched as a substring, case-insensitively under the current culture.
    ''' </summary>
    Private Shared Function Obsahuje(text As String, filter As String) As Boolean
        Return String.IsNullOrWhiteSpace(filter) OrElse (If(text, String.Empty)).IndexOf(filter.Trim(), StringComparison.CurrentCultureIgnoreCase) >= 0
    End Function

    ''' <summary>
    ''' An order line counts as an open commitment only if its unfulfilled quantity is positive and
    ''' its document status is neither Storno nor Neplatná.
    ''' </summary>
    Private Shared Function Aktivna(p As FenrevelAnalytikaPolozka) As Boolean
        Return p.Nevybavene > 0D AndAlso p.Doklad.Stav <> "Storno" AndAlso p.Doklad.Stav <> "Neplatná"
    End Function

    ''' <summary>
    ''' Sums the forecast over od..doDna by cutting the range at month boundaries and prorating each
    ''' month's forecast by the days covered; negative forecasts count as zero.
    ''' </summary>
    Private Shared Function SumaOdhadu(historia As List(Of Decimal), model As FenrevelAnalytikaPredikcie.Model, prvyMesiac As Date, od As Date, doDna As Date) As Decimal
        Dim sucet As Decimal = 0D
        Dim den As Date = od.Date
        Do While den <= doDna.Date
            Dim zaciatok As New Date(den.Year, den.Month, 1)
            Dim koniec = zaciatok.AddMonths(1).AddDays(-1)
            If koniec > doDna.Date Then koniec = doDna.Date
            ' The month index is 1-based and counted from prvyMesiac, so prvyMesiac's own month is
            ' step 1; earlier months are clamped to 1.
            Dim index = (zaciatok.Year - prvyMesiac.Year) * 12 + zaciatok.Month - prvyMesiac.Month + 1
            ' Example: od on the 20th of a 31-day month and doDna on the 10th of the next, 28-day
            ' month give 12/31 of step 1's forecast plus 10/28 of step 2's.
            sucet += Math.Max(0D, FenrevelAnalytikaPredikcie.DajOdhad(historia, Math.Max(1, index), model.PouziSezonu)) * ((koniec - den).Days + 1) / Date.DaysInMonth(den.Year, den.Month)
            ' Moves to the next month's first day, or past doDna, which ends the loop.
            den = koniec.AddDays(1)
        Loop
        Return sucet
    End Function

    Public Shared Function Vytvor(data As FenrevelAnalytikaData, filter As FenrevelAnalytikaFilter, dodaciaLehota As Integer, pokrytie As Integer, rezervaDni As Integer) As FenrevelAnalytikaVysledok
        If filter.Zdroj <> FenrevelAnalytikaZdroj.Predaj Then Throw New ArgumentException("Plán zásob používa fyzický odbyt z FENREVEL predaja.")
        If dodaciaLehota < 0 OrElse dodaciaLehota > 365 OrElse pokrytie < 1 OrElse pokrytie > 365 OrElse rezervaDni < 0 OrElse rezervaDni > 365 Then Throw New ArgumentException("Dodacia lehota a rezerva sú 0–365 dní, pokrytie 1–365 dní.")
        ' Open orders are a current snapshot, so the plan is only consistent when the period ends
        ' today; stock rows are checked against the same date in the loop.
        If filter.DatumDo.Date <> Today Then Throw New ArgumentException("Plán dokúpenia používa aktuálne otvorené objednávky; dátum do nastavte na dnes. Historický stav nájdete v prehľade Zásoby.")
        If Not data.PlanZasobNacitany Then Throw New ArgumentException("Pre plán zásob znova načítajte dáta aj otvorené nákupy a predaje.")
        ' Partner, centre and document selections would reduce history and commitments to a
        ' subset, so only product and warehouse narrowing is accepted.
        If Not String.IsNullOrWhiteSpace(filter.Partner) OrElse Not String.IsNullOrWhiteSpace(filter.Stredisko) OrElse filter.PartnerKluce.Count > 0 OrElse filter.StrediskoOids.Count > 0 OrElse filter.DokladKluce.Count > 0 Then Throw New ArgumentException("Pre dokúpenie vymažte filter partnera, strediska a presný výber dokladov, aby odbyt a záväzky zodpovedali celej zásobe. Produkt/sklad môžete zúžiť.")

        Dim v As New FenrevelAnalytikaVysledok With {.Nazov = "Návrh dokúpenia zásob"}
        ' Column order must match the argument order of Rows.Add below: six text columns, two date
        ' columns, then ten decimal columns. _Kluc holds the key also used for Detaily.
        For Each stlpec In {"_Kluc", "Skupina", "Sklad", "MJ", "Model", "Signál"}
            v.Tabulka.Columns.Add(stlpec, GetType(String))
        Next
        v.Tabulka.Columns.Add("Dátum stavu", GetType(Date))
        v.Tabulka.Columns.Add("Plán do", GetType(Date))
        For Each stlpec In {"Stav", "Odhad odbytu", "Predaj na objednávkach", "Očakávané príjmy", "Príjmy po termíne / bez termínu", "Predaj bez termínu", "Rezerva množstva", "Dokúpiť množstvo", "Orientačná hodnota dokúpenia", "Chyba modelu %"}
            v.Tabulka.Columns.Add(stlpec, GetType(Decimal))
        Next

        ' History starts at the first whole month: a DatumOd that is not on the 1st moves the
        ' start to the following month's 1st.
        Dim prvyMesiac As New Date(filter.DatumOd.Year, filter.DatumOd.Month, 1)
        If filter.DatumOd.Day <> 1 Then prvyMesiac = prvyMesiac.AddMonths(1)
        ' The current month is incomplete, so history ends just before its first day. History from
        ' month 4 of one year to month 10 of the next gives 12 + 6 = 18 months.
        Dim posledyMesiac As New Date(filter.DatumDo.Year, filter.DatumDo.Month, 1)
        Dim pocetMesiacov = (posledyMesiac.Year - prvyMesiac.Year) * 12 + posledyMesiac.Month - prvyMesiac.Month
        ' End of the horizon: with lead time 14 and coverage 30 it falls 44 days after today.
        Dim nevystacime As Date = filter.DatumDo.Date.AddDays(dodaciaLehota + pokrytie)
        Dim analyticalFilter = filter.PreZdroj(filter.Zdroj)
        ' The text filters are cleared so history is matched by card key; the product and
        ' warehouse text filters are applied to the stock rows in the loop instead.
        analyticalFilter.Produkt = String.Empty
        analyticalFilter.Sklad = String.Empty
        Dim converted = FenrevelAnalytikaVypocty.Vyber(data, analyticalFilter)
        ' Only items whose document has DL set feed the history and the unit check.
        Dim aktualneNakupy = converted.Where(Function(p) p.Doklad.DL).ToList()
        Dim nakupyPoKlucoch = aktualneNakupy.ToLookup(Function(p) FenrevelAnalytikaVypocty.KlucKarty(p.KartaOid, p.ProduktKluc, p.Sklad, p.MJ))
        Dim objednavkyPoKlucoch = data.PlanObjednavky.Where(Function(p) Aktivna(p)).ToLookup(Function(p) FenrevelAnalytikaVypocty.KlucKarty(p.KartaOid, p.ProduktKluc, p.Sklad, p.MJ))
        Dim mjPodlaKarty = aktualneNakupy.ToLookup(Function(p) p.KartaOid, Function(p) p.MJ)
        ' A warning containing any of these phrases turns off modelling for every card, which
        ' leaves only known commitments.
        Dim bezModeluAleZname = data.Upozornenia.Any(Function(x) x.Contains("hospodársky rok") OrElse x.Contains("medzera") OrElse x.Contains("prekrytie"))

        For Each zasoba In data.Zasoby.Where(Function(x) FenrevelAnalytikaVypocty.ZodpovedaProdukt(filter, x.KatalogOid, x.ProduktKluc, x.MJ) AndAlso (filter.SkladOids.Count = 0 OrElse filter.SkladOids.Contains(x.SkladOid)) AndAlso Obsahuje(x.Kod & " " & x.Produkt, filter.Produkt) AndAlso Obsahuje(x.Sklad, filter.Sklad))
            ' Every stock row must be dated today; one stale row aborts the whole plan rather than
            ' mixing dates.
            If zasoba.Datum.Date <> filter.DatumDo.Date Then Throw New ArgumentException("Stav zásob nezodpovedá dátumu plánu; znova načítajte dáta.")
            Dim kluc = FenrevelAnalytikaVypocty.KlucKarty(zasoba.KartaOid, zasoba.ProduktKluc, zasoba.Sklad, zasoba.MJ)
            Dim kartaNakupy = nakupyPoKlucoch(kluc).ToList()
            Dim kartaObjednavky = objednavkyPoKlucoch(kluc).ToList()
            ' True when the card's history holds a unit other than the current one; cards with an
            ' empty OID are never flagged.
            Dim druhMjPoVystavke = zasoba.KartaOid <> Guid.Empty AndAlso mjPodlaKarty(zasoba.KartaOid).Any(Function(mj) mj <> zasoba.MJ)
            Dim objednaneZNakupov = kartaObjednavky.Where(Function(p) p.Doklad.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyVystavene).ToList()
            Dim objednaneZPredaja = kartaObjednavky.Where(Function(p) p.Doklad.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate).ToList()
            ' Sales orders count if they are due by the end of the horizon, overdue ones included;
            ' undated ones are summed separately.
            Dim predajVHorizonte = objednaneZPredaja.Where(Function(p) p.Doklad.Termin.HasValue AndAlso p.Doklad.Termin.Value.Date <= nevystacime).Sum(Function(p) p.Nevybavene)
            ' Only purchases due strictly after today and within the horizon are subtracted.
            ' Overdue or undated purchases are only reported, in prijmyPoTermine.
            Dim ocakavanePrijmy = objednaneZNakupov.Where(Function(p) p.Doklad.Termin.HasValue AndAlso p.Doklad.Termin.Value.Date > filter.DatumDo.Date AndAlso p.Doklad.Termin.Value.Date <= nevystacime).Sum(Function(p) p.Nevybavene)
            Dim prijmyPoTermine = objednaneZNakupov.Where(Function(p) Not p.Doklad.Termin.HasValue OrElse p.Doklad.Termin.Value.Date <= filter.DatumDo.Date).Sum(Function(p) p.Nevybavene)
            Dim predajBezTerminu = objednaneZPredaja.Where(Function(p) Not p.Doklad.Termin.HasValue).Sum(Function(p) p.Nevybavene)

            Dim odhad As Decimal? = Nothing, mjRezerva As Decimal = 0D, model As FenrevelAnalytikaPredikcie.Model = Nothing
            ' A model needs 18 full months of history, no blocking warning, a single non-empty
            ' unit and at least one delivery inside the history window.
            If pocetMesiacov >= 18 AndAlso Not bezModeluAleZname AndAlso Not druhMjPoVystavke AndAlso Not String.IsNullOrWhiteSpace(zasoba.MJ) AndAlso kartaNakupy.Any(Function(p) p.Doklad.Datum >= prvyMesiac AndAlso p.Doklad.Datum < posledyMesiac) Then
                Dim mesacneHodnoty As New List(Of Decimal)
                Dim aktualnyMesiac = prvyMesiac
                Do While aktualnyMesiac < posledyMesiac
                    Dim dalsiMesiac = aktualnyMesiac.AddMonths(1)
                    ' A month's value is the net outflow (issues minus receipts) of the card's
                    ' items in that month; a month without items gives zero.
                    mesacneHodnoty.Add(kartaNakupy.Where(Function(p) p.Doklad.Datum >= aktualnyMesiac AndAlso p.Doklad.Datum < dalsiMesiac).Sum(Function(p) p.Vydaj - p.Prijem))
                    aktualnyMesiac = dalsiMesiac
                Loop
                model = FenrevelAnalytikaPredikcie.VyberModel(mesacneHodnoty)
                ' The forecast starts the day after today. With posledyMesiac passed as the base
                ' month, the current month counts as step 1.
                odhad = SumaOdhadu(mesacneHodnoty, model, posledyMesiac, filter.DatumDo.Date.AddDays(1), nevystacime)
                ' The reserve is the forecast for the rezervaDni days right after the horizon, so
                ' it stays 0 without a model.
                If rezervaDni > 0 Then mjRezerva = SumaOdhadu(mesacneHodnoty, model, posledyMesiac, nevystacime.AddDays(1), nevystacime.AddDays(rezervaDni))
            End If
            ' Undated sales are added to the dated ones as commitments.
            Dim potrebne = Potreba(zasoba.Stav, odhad, predajVHorizonte + predajBezTerminu, ocakavanePrijmy, mjRezerva)
            Dim stav = If(potrebne > 0D, "Dokúpiť", "Bez potreby dokúpenia")
            If Not odhad.HasValue Then stav &= "; iba známe záväzky – bez dostatočnej histórie"
            If druhMjPoVystavke Then stav &= "; zmena základnej MJ v histórii – bez modelu"
            ' A missing unit replaces the earlier signal, though the notes that follow can still
            ' be appended.
            If String.IsNullOrWhiteSpace(zasoba.MJ) Then stav = "Chýba základná MJ – návrh neurčený"
            If prijmyPoTermine > 0D Then stav &= "; overiť termín nákupu"
            If predajBezTerminu > 0D Then stav &= "; predaj bez termínu zahrnutý konzervatívne"
            Dim kluc2 = zasoba.Rok & "|" & zasoba.KartaOid.ToString()
            ' Forecast, reserve and model error are DBNull without a model. Quantity and value are
            ' DBNull when the unit is missing, and the value is the quantity times zasoba.Cena.
            v.Tabulka.Rows.Add(kluc2, zasoba.Kod & " " & zasoba.Produkt, zasoba.Sklad, zasoba.MJ, If(model Is Nothing, "Bez modelu", model.Nazov), stav, zasoba.Datum, nevystacime, zasoba.Stav, If(odhad.HasValue, CType(odhad.Value, Object), DBNull.Value), predajVHorizonte, ocakavanePrijmy, prijmyPoTermine, predajBezTerminu, If(odhad.HasValue, CType(mjRezerva, Object), DBNull.Value), If(String.IsNullOrWhiteSpace(zasoba.MJ), DBNull.Value, CType(potrebne, Object)), If(String.IsNullOrWhiteSpace(zasoba.MJ), DBNull.Value, CType(potrebne * zasoba.Cena, Object)), If(model IsNot Nothing AndAlso model.Wape.HasValue, CType(model.Wape.Value, Object), DBNull.Value))
            ' The details hold the card's history items followed by its open orders.
            v.Detaily(kluc2) = kartaNakupy.Concat(kartaObjednavky).ToList()
        Next

        v.Poznamka = "Orientačný návrh v základnej MJ k dnešnému dňu. Horizont = dodacia lehota + požadované pokrytie. Potreba = max(odhad fyzického odbytu, otvorený objednaný predaj) + rezerva − zásoba − očakávané nákupy, najmenej nula. Objednaný predaj sa nesčítava s odhadom druhýkrát. Predaj bez termínu sa zahrnie do záväzkov, staré/beztermínové nákupy sa od zásoby neodpočítajú. Započítané nákupy sú očakávané podľa evidovaného termínu, nie garantované. Model používa aspoň 18 úplných mesiacov fyzických DL a vyberie menšiu chybu na posledných 6 mesiacoch; samostatná FA nedvojí odbyt. Mesačný odhad sa rozdelí rovnomerne na dni; rezerva je odbyt ďalších zadaných dní. Bez modelu ide iba o známe záväzky, odhad/rezerva/chyba zostanú prázdne. Cena je evidovaná mesačná priemerná cena, nie cenová ponuka dodávateľa. Párovanie odbytu/objednávok používa ID skladovej karty a rovnakú základnú MJ; premenovanie históriu nerozdelí. Pri zmene MJ sa model nevytvorí; pri chýbajúcej MJ je aj návrh neurčený. Neoveruje priebežný nedostatok počas dodacej lehoty, balenia, minimá dodávateľov ani kampane; nič neobjednáva."
        ' Data warnings are appended to the note, one per line.
        If data.Upozornenia.Count > 0 Then v.Poznamka &= Environment.NewLine & String.Join(Environment.NewLine, data.Upozornenia)
        ' Sorting the default view shows the largest purchase quantities first without reordering
        ' the table's rows.
        v.Tabulka.DefaultView.Sort = "[Dokúpiť množstvo] DESC"
        Return v
    End Function

End Class
