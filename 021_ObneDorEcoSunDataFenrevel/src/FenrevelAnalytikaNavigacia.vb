''' <summary>Výber a filtre odvodené od zvoleného riadka a bodu grafu.</summary>
Public NotInheritable Class FenrevelAnalytikaNavigacia
    ''' <summary>
    ''' The private constructor keeps the class from being instantiated, so its members are reached
    ''' only as shared calls.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Builds the filter for the next chart from the selected table keys or detail items. It starts
    ''' from the result of filter.PreZdroj, then picks the first matching view group and replaces
    ''' that group's restriction with values from the selection: plan identities, partners, cost
    ''' centres, warehouses, documents or products. Line views then narrow the date range. Finally
    ''' the unit of measure is set and Over runs just before the filter is returned.
    ''' </summary>
    Public Shared Function FilterVyberu(data As FenrevelAnalytikaData,
                                        vysledok As FenrevelAnalytikaVysledok,
                                        filter As FenrevelAnalytikaFilter,
                                        pohlad As FenrevelAnalytikaPohlad,
                                        kluce As IEnumerable(Of String),
                                        Optional vybranePolozky As IEnumerable(Of FenrevelAnalytikaPolozka) = Nothing) As FenrevelAnalytikaFilter
        ' Duplicate keys collapse here. A null kluce makes the HashSet constructor throw
        ' ArgumentNullException.
        Dim keys As New HashSet(Of String)(kluce)
        ' Explicitly passed items are used as given. Otherwise the items are gathered from
        ' vysledok.Detaily for each key it contains, and keys absent from Detaily are skipped.
        ' Distinct drops an item reached through several keys.
        Dim polozky = If(vybranePolozky, keys.Where(Function(k) vysledok.Detaily.ContainsKey(k)).SelectMany(Function(k) vysledok.Detaily(k))).Distinct.ToList
        ' The reconciliation view always bases the new filter on the accounting source. Every
        ' other view keeps the current source.
        Dim navigacieFilter = filter.PreZdroj(
            If(pohlad = FenrevelAnalytikaPohlad.ZosuladeniePU, FenrevelAnalytikaZdroj.Uctovnictvo, filter.Zdroj))
        ' Only a selection with neither keys nor items is rejected. Keys with no detail items
        ' pass, so the branches below can receive an empty item list.
        If polozky.Count = 0 AndAlso keys.Count = 0 Then
            Throw New ArgumentException("Najprv vyberte riadok alebo bod grafu.")
        End If

        ' These flags feed an ElseIf chain, so a view in several lists takes only the first
        ' matching branch. For example, StrediskaVyvoj takes the cost-centre branch and, as a line
        ' view, also gets the date narrowing further down.
        Dim vybranyPartner = {
            FenrevelAnalytikaPohlad.DodavateliaKvalita,
            FenrevelAnalytikaPohlad.KoncentraciaPartnerov,
            FenrevelAnalytikaPohlad.Partneri,
            FenrevelAnalytikaPohlad.TrendPartnerov,
            FenrevelAnalytikaPohlad.SpravaniePartnerov,
            FenrevelAnalytikaPohlad.ZiskPartneri,
            FenrevelAnalytikaPohlad.PlanDodavatelov}.Contains(pohlad)
        Dim vybraneStredisko = {
            FenrevelAnalytikaPohlad.Strediska,
            FenrevelAnalytikaPohlad.StrediskaVyvoj,
            FenrevelAnalytikaPohlad.UctovneStrediska,
            FenrevelAnalytikaPohlad.UctovneStrediskaVyvoj}.Contains(pohlad)
        Dim ciarovyPohlad = {
            FenrevelAnalytikaPohlad.ObchodnyLievik,
            FenrevelAnalytikaPohlad.KoncentraciaVyvoj,
            FenrevelAnalytikaPohlad.Vyvoj,
            FenrevelAnalytikaPohlad.StrediskaVyvoj,
            FenrevelAnalytikaPohlad.UctovnyVyvoj,
            FenrevelAnalytikaPohlad.UctovneStrediskaVyvoj,
            FenrevelAnalytikaPohlad.PorovnanieDokladov,
            FenrevelAnalytikaPohlad.NakupPredajVyvoj}.Contains(pohlad)
        ' These are the table rows whose hidden _Kluc is among the selected keys. The plan branch,
        ' the product branch and the unit of measure are read from them.
        Dim zvoleneRiadky = vysledok.Tabulka.Rows.Cast(Of DataRow).
            Where(Function(r) keys.Contains(CStr(r("_Kluc")))).ToList
        ' In the plan views each row carries its own grouping, so one selection can mix cost
        ' centres, orders and products.
        If pohlad = FenrevelAnalytikaPohlad.PlanSkutocnost OrElse pohlad = FenrevelAnalytikaPohlad.PlanZakaziek Then
            Dim planSkupiny = zvoleneRiadky.Where(Function(r) Not r.IsNull("_PlanSkupina")).
                Select(Function(r) CType(r("_PlanSkupina"), FenrevelAnalytikaPlanSkupina)).Distinct.ToList
            ' A set is cleared only for groups that occur in the selection, so the other
            ' dimensions keep the incoming restriction. Selecting two order rows replaces
            ' ZakazkaOids with both oids and leaves the cost centres untouched.
            If planSkupiny.Contains(FenrevelAnalytikaPlanSkupina.Stredisko) Then navigacieFilter.StrediskoOids.Clear()
            If planSkupiny.Contains(FenrevelAnalytikaPlanSkupina.Zakazka) Then navigacieFilter.ZakazkaOids.Clear()
            If planSkupiny.Contains(FenrevelAnalytikaPlanSkupina.Produkt) Then
                navigacieFilter.KatalogOids.Clear()
                navigacieFilter.ProduktoveKluce.Clear()
            End If
            For Each r In zvoleneRiadky
                If r.IsNull("_PlanSkupina") Then Continue For
                ' A null identity becomes Guid.Empty. For cost centres and orders that empty Guid
                ' is added as a value in its own right.
                Dim identitaOid = If(r.IsNull("_IdentitaOid"), Guid.Empty, DirectCast(r("_IdentitaOid"), Guid))
                Select Case CType(r("_PlanSkupina"), FenrevelAnalytikaPlanSkupina)
                    Case FenrevelAnalytikaPlanSkupina.Stredisko
                        navigacieFilter.Stredisko = String.Empty
                        navigacieFilter.StrediskoOids.Add(identitaOid)
                    Case FenrevelAnalytikaPlanSkupina.Zakazka
                        navigacieFilter.Zakazka = String.Empty
                        navigacieFilter.ZakazkaOids.Add(identitaOid)
                    Case FenrevelAnalytikaPlanSkupina.Produkt
                        navigacieFilter.Produkt = String.Empty
                        navigacieFilter.KatalogOid = Guid.Empty
                        ' A product without a catalog oid falls back to its product key string.
                        If identitaOid <> Guid.Empty Then
                            navigacieFilter.KatalogOids.Add(identitaOid)
                        Else
                            navigacieFilter.ProduktoveKluce.Add(CStr(r("_ProduktKluc")))
                        End If
                End Select
            Next
            ' The flag is overwritten here, so only PlanSkutocnost gets the date narrowing below
            ' and PlanZakaziek does not.
            ciarovyPohlad = pohlad = FenrevelAnalytikaPohlad.PlanSkutocnost
        ElseIf vybranyPartner Then
            ' The partner name text is cleared and the partner keys are replaced by the partners
            ' of the selected items' documents.
            navigacieFilter.Partner = String.Empty
            navigacieFilter.PartnerKluce.Clear()
            navigacieFilter.PartnerKluce.UnionWith(polozky.Select(Function(p) p.Doklad.PartnerKluc))
            If pohlad = FenrevelAnalytikaPohlad.DodavateliaKvalita Then
                ' Registry aj nákupy sa v okne kvality dodávateľa viažu na vybraného partnera.
                navigacieFilter.PartnerKluce.UnionWith(keys)
                ' The supplier quality view also switches the source to PrijmyExterne, whatever
                ' source it started from.
                navigacieFilter.Zdroj = FenrevelAnalytikaZdroj.PrijmyExterne
            End If
        ElseIf vybraneStredisko Then
            ' The cost-centre restriction is replaced by the cost centres of the selected items'
            ' documents.
            navigacieFilter.Stredisko = String.Empty
            navigacieFilter.StrediskoOids.Clear()
            navigacieFilter.StrediskoOids.UnionWith(polozky.Select(Function(p) p.Doklad.StrediskoOid))
        ElseIf pohlad = FenrevelAnalytikaPohlad.Sklady Then
            ' The warehouse restriction is replaced by the warehouses of the selected items.
            navigacieFilter.Sklad = String.Empty
            navigacieFilter.SkladOids.Clear()
            navigacieFilter.SkladOids.UnionWith(polozky.Select(Function(p) p.SkladOid))
        ElseIf {FenrevelAnalytikaPohlad.DodavateliaDodavky,
                FenrevelAnalytikaPohlad.PriebehObchodu, FenrevelAnalytikaPohlad.DodaneNevyfakturovane,
                FenrevelAnalytikaPohlad.Doklady, FenrevelAnalytikaPohlad.TokObjednavky,
                FenrevelAnalytikaPohlad.TokPonuky}.Contains(pohlad) Then
            ' The document views restrict by document key. DodavateliaDodavky also moves the
            ' source to ObjednavkyVystavene.
            navigacieFilter.DokladKluce.Clear()
            navigacieFilter.DokladKluce.UnionWith(polozky.Select(Function(p) p.Doklad.Kluc))
            If pohlad = FenrevelAnalytikaPohlad.DodavateliaDodavky Then navigacieFilter.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyVystavene
        ElseIf Not ciarovyPohlad Then
            ' This is the product branch for every remaining non-line view. All product
            ' restrictions are cleared first, then refilled: items with a catalog oid add that
            ' oid, and the rest add their product key unless it is the "hlavicka" marker.
            navigacieFilter.Produkt = String.Empty
            navigacieFilter.KatalogOid = Guid.Empty
            navigacieFilter.KatalogOids.Clear()
            navigacieFilter.ProduktoveKluce.Clear()
            navigacieFilter.KatalogOids.UnionWith(polozky.Where(Function(p) p.KatalogOid <> Guid.Empty).Select(Function(p) p.KatalogOid))
            navigacieFilter.ProduktoveKluce.UnionWith(polozky _
                .Where(Function(p) p.KatalogOid = Guid.Empty AndAlso p.ProduktKluc <> "hlavicka") _
                .Select(Function(p) p.ProduktKluc))
            ' When the table exposes _KatalogOid, each selected row adds its own product and
            ' warehouse. The warehouse restriction is reset only in this case, so otherwise the
            ' incoming warehouses remain.
            If vysledok.Tabulka.Columns.Contains("_KatalogOid") Then
                navigacieFilter.SkladOids.Clear()
                For Each r In zvoleneRiadky
                    If Not r.IsNull("_KatalogOid") AndAlso DirectCast(r("_KatalogOid"), Guid) <> Guid.Empty Then
                        navigacieFilter.KatalogOids.Add(DirectCast(r("_KatalogOid"), Guid))
                    ElseIf Not r.IsNull("_ProduktKluc") Then
                        navigacieFilter.ProduktoveKluce.Add(CStr(r("_ProduktKluc")))
                    End If
                    If Not r.IsNull("_SkladOid") Then navigacieFilter.SkladOids.Add(DirectCast(r("_SkladOid"), Guid))
                Next
            End If
            ' Produktový výber preberá rok prevzatý zo zvoleného bodu grafu. Navigačný filter
            ' následne len spresňuje produkt a sklad, nie rok.
            Dim karetKluce = New HashSet(Of String)(keys.Select(Function(k) String.Join("|", k.Split("|"c).Take(2))))
            For Each karta In data.Zasoby.Where(Function(z) karetKluce.Contains(z.Rok & "|" & z.KartaOid.ToString))
                If karta.KatalogOid <> Guid.Empty Then
                    navigacieFilter.KatalogOids.Add(karta.KatalogOid)
                Else
                    navigacieFilter.ProduktoveKluce.Add(karta.ProduktKluc)
                End If
                navigacieFilter.SkladOids.Add(karta.SkladOid)
            Next
            ' A key equal to a price record's oid adds that price's catalog product.
            For Each cena In data.Ceny.Where(Function(c) keys.Contains(c.Oid.ToString))
                If cena.KatalogOid <> Guid.Empty Then navigacieFilter.KatalogOids.Add(cena.KatalogOid)
            Next
            ' Only now, after rows, stock cards and prices have all contributed, is a missing
            ' product identity treated as an error.
            If navigacieFilter.KatalogOids.Count = 0 AndAlso navigacieFilter.ProduktoveKluce.Count = 0 Then _
                Throw New ArgumentException("Výber nemá identifikovaný produkt pre ďalší graf.")
            ' In the supplier views the partner restriction is dropped so that every supplier of
            ' the product shows. AlternativyDodavatelov, DodavatelskySortiment and ZiskDodavatelia
            ' take source 0. Other supplier views take the single source shared by all items, or 9
            ' when the sources differ or there are no items. With no items, polozky(0) is never
            ' evaluated because If short-circuits.
            If pohlad = FenrevelAnalytikaPohlad.AlternativyDodavatelov OrElse FenrevelAnalytikaDodavatelia.JePohlad(pohlad) OrElse
                    pohlad = FenrevelAnalytikaPohlad.ZiskDodavatelia Then
                navigacieFilter.Partner = String.Empty
                navigacieFilter.PartnerKluce.Clear()
                navigacieFilter.Zdroj = CType(
                    If(pohlad = FenrevelAnalytikaPohlad.AlternativyDodavatelov OrElse pohlad = FenrevelAnalytikaPohlad.DodavatelskySortiment OrElse pohlad = FenrevelAnalytikaPohlad.ZiskDodavatelia, 0,
                       If(polozky.Select(Function(p) p.Doklad.Zdroj).Distinct.Count = 1, CInt(polozky(0).Doklad.Zdroj), 9)),
                    FenrevelAnalytikaZdroj)
            End If
        End If
        ' Line views narrow the period to the selected points, each taken as a whole period.
        If ciarovyPohlad Then
            ' The Obdobie column is checked inside the filter, so a table without it yields no
            ' rows and the dates stay as they were.
            Dim ciarovyZaklad = vysledok.Tabulka.Rows.Cast(Of DataRow).
                Where(Function(r) keys.Contains(CStr(r("_Kluc"))) AndAlso vysledok.Tabulka.Columns.Contains("Obdobie") AndAlso Not r.IsNull("Obdobie")).ToList
            If ciarovyZaklad.Count > 0 Then
                Dim casOd = ciarovyZaklad.Min(Function(r) CDate(r("Obdobie")))
                ' The end is the close of the latest selected period, measured by month for
                ' PlanSkutocnost and by the current breakdown otherwise.
                Dim casDo = FenrevelAnalytikaObdobia.Koniec(ciarovyZaklad.Max(Function(r) CDate(r("Obdobie"))),
                                    If(pohlad = FenrevelAnalytikaPohlad.PlanSkutocnost, FenrevelAnalytikaClenenie.Mesiac, filter.Clenenie))
                ' Both ends are clamped to the original range, so a first period that starts
                ' before filter.DatumOd still begins at DatumOd.
                navigacieFilter.DatumOd = If(casOd < filter.DatumOd.Date, filter.DatumOd.Date, casOd)
                navigacieFilter.DatumDo = If(casDo > filter.DatumDo.Date, filter.DatumDo.Date, casDo)
                ' AndAlso binds tighter than OrElse. The breakdown becomes 0 for PlanSkutocnost or
                ' when the old breakdown was neither Rok nor Kvartal, and 1 otherwise.
                navigacieFilter.Clenenie = CType(
                    If(pohlad = FenrevelAnalytikaPohlad.PlanSkutocnost OrElse filter.Clenenie <> FenrevelAnalytikaClenenie.Rok AndAlso filter.Clenenie <> FenrevelAnalytikaClenenie.Kvartal,
                       0, 1), FenrevelAnalytikaClenenie)
            End If
            ' The concentration trend needs items to know which partners form the selected TOP
            ' group.
            If pohlad = FenrevelAnalytikaPohlad.KoncentraciaVyvoj Then
                If polozky.Count = 0 Then Throw New ArgumentException("TOP výber nemá identifikovaných partnerov.")
                navigacieFilter.Partner = String.Empty
                navigacieFilter.PartnerKluce.Clear()
                navigacieFilter.PartnerKluce.UnionWith(polozky.Select(Function(p) p.Doklad.PartnerKluc))
            ElseIf pohlad = FenrevelAnalytikaPohlad.ObchodnyLievik Then
                ' The funnel keeps only documents whose source matches the incoming filter's
                ' source.
                navigacieFilter.DokladKluce.Clear()
                navigacieFilter.DokladKluce.UnionWith(polozky.Where(Function(p) p.Doklad.Zdroj = filter.Zdroj).Select(Function(p) p.Doklad.Kluc))
            End If
            ' The comparison views adopt the items' source only when all of them share exactly
            ' one.
            Dim vybraneDoklady = If(pohlad = FenrevelAnalytikaPohlad.PorovnanieDokladov OrElse pohlad = FenrevelAnalytikaPohlad.NakupPredajVyvoj,
                polozky.Count > 0 AndAlso polozky.Select(Function(p) p.Doklad.Zdroj).Distinct().Count = 1, False)
            If vybraneDoklady Then navigacieFilter.Zdroj = polozky(0).Doklad.Zdroj
            ' A supplier view that is also a line view has its partner restriction dropped here as
            ' well.
            If pohlad = FenrevelAnalytikaPohlad.AlternativyDodavatelov OrElse FenrevelAnalytikaDodavatelia.JePohlad(pohlad) OrElse
                    pohlad = FenrevelAnalytikaPohlad.ZiskDodavatelia Then
                navigacieFilter.Partner = String.Empty
                navigacieFilter.PartnerKluce.Clear()
            End If
        End If
        ' The unit is set only when the selected rows carry exactly one distinct non-blank unit.
        ' Mixed units or no unit leave it unchanged.
        If vysledok.Tabulka.Columns.Contains("_MJ") Then
            Dim mj = zvoleneRiadky.Where(Function(r) Not r.IsNull("_MJ") AndAlso
                Not String.IsNullOrWhiteSpace(CStr(r("_MJ")))).
                Select(Function(r) CStr(r("_MJ"))).Distinct.ToList
            If mj.Count = 1 Then navigacieFilter.MJ = mj(0)
        End If
        ' Over runs after every field has been set, just before the filter is returned.
        navigacieFilter.Over()
        Return navigacieFilter
    End Function
End Class
