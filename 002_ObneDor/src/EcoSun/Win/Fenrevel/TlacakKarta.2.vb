' Builds the data collection that TlacakKarta hands to a report, choosing the source first by
' JeTlacProvizii and then by TypCollection. Each branch reads the user's choices through the Daj
' helpers (stores, period, date range, movement types, goods groups, own grid selection). It then
' queries cards or document items through Uow, and either wraps a criteria in an
' XPCollectionSunDisplay or fills one with computed tTlacakKartaPohybyObdobie rows. Several
' branches also write filter descriptions into parentTlacakParam.objtParametreReport (Filter1,
' Filter2, FilterGrid, FilterGridPopis) so the report can show which filters were applied.
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakKarta
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Every branch below returns its own collection, except the tMesacnyVykazKSpotrebnejDani case
    ''' with its print flag off and a TypCollection that matches none of the listed types; those
    ''' fall through to the plain collection at the end.
    ''' </summary>
    Private Function PripravKolekciuNaTlac() As XPCollectionSunDisplay
        ' The commission print ignores TypCollection and always returns tTlacakKartaPohybyObdobie
        ' rows built from the cards currently in the grid.
        If JeTlacProvizii Then
            'spracovanie testov provizii na Vyrobok
            Dim listkartyNaPripocitanie As New List(Of tKarta)
            ' The wait cursor covers the whole database load and is reset once the last batch has
            ' been read.
            Cursor.Current = Cursors.WaitCursor
            ' DataRowCount counts the rows the grid view currently shows, so cards hidden by a
            ' grid filter are not printed.
            Dim celkomZnamichKartNaFiltrovanie As Integer = uPanelGrid.GridView.DataRowCount
            'vytiahnem si list Oidov z gridu kvoli tomu ze user mohol spravit sort na stlpcoch a potom rychlejsie a jeden query na DB preto treba plnit list<Oid> NIE list<object> 
            Dim list As New List(Of Guid)
            ' Oids are collected and sent in batches, so a single query never carries an unbounded
            ' IN list. Because the test is i Mod 2000 = 0, the first flush happens at i = 0 with
            ' one Oid, and the next at i = 2000 with Oids 1 to 2000.
            For i As Integer = 0 To celkomZnamichKartNaFiltrovanie - 1
                'toto prida kartu v poradi ako je v grid aj s tym ze jej list Oidov bude indexovany v list<Oids>
                list.Add(CType(uPanelGrid.GridView.GetRow(i), tKarta).Oid)
                'po 2000 riadkov priamim SQL dotazom nacitam vsetky XpoObjecty ktore pouzivan v gride a v tom poradi
                If i Mod 2000 = 0 Then
                    ' The query is run right away by AddRange, before list.Clear, so the lambda's
                    ' captured list still holds the current batch.
                    listkartyNaPripocitanie.AddRange(New XPQuery(Of tKarta)(Uow).Where(Function(k) list.Contains(k.Oid)))
                    list.Clear()
                End If
            Next
            'zaverecne doplnenie prveho alebo jedine 2000 zaznamov v gride v poradi z gridu kvoli pripocitavaniu
            listkartyNaPripocitanie.AddRange(New XPQuery(Of tKarta)(Uow).Where(Function(k) list.Contains(k.Oid)))
            Cursor.Current = Cursors.Default
            'je vybrate filtrovanie iba konkretnych karty
            If jeVyberZGriduVlastny Then listkartyNaPripocitanie = DajKartyFiltrovanePodlaVlastnehoVyberuZGridu(listkartyNaPripocitanie.AsQueryable).ToList
            Dim zvoleneObdobie As Integer = DajZvoleneObdobie()
            Dim listTlacakKartaPohybyObdobie As New List(Of tTlacakKartaPohybyObdobie)
            'zatial este bez filtrovania podla fultra skupin tovaru s takym mnozstvom dat to nenahodim 
            For Each itemObjektKarta As tKarta In listkartyNaPripocitanie
                ' Rows are new objects in Uow; each gets the chosen period and only the VE total
                ' for that period from DajVEZaObdobie.
                Dim itemRow As New tTlacakKartaPohybyObdobie(Uow)
                itemRow.Obdobie = zvoleneObdobie
                itemRow.VEZaObdobie = Me.DajVEZaObdobie(itemObjektKarta, zvoleneObdobie)
                itemRow.Karta = itemObjektKarta
                listTlacakKartaPohybyObdobie.Add(itemRow)
            Next
            Dim xpCollection As New XPCollectionSunDisplay(CType(Uow, Session), GetType(tTlacakKartaPohybyObdobie), False)
            xpCollection.AddRange(listTlacakKartaPohybyObdobie)
            Return xpCollection
        Else
            ' The monthly excise report is built only when its print flag is set; otherwise
            ' control drops to the fallback at the end.
            If TypCollection = GetType(tMesacnyVykazKSpotrebnejDani) Then
                If JeTlacMesacnehoVykazuKSpotrebnejDani = True Then
                    Dim xpCollectionSD As New XPCollectionSunDisplay(CType(Uow, Session), GetType(tMesacnyVykazKSpotrebnejDani), False)
                    xpCollectionSD.AddRange(Me.PoskladajKolekciuPreVykazSD)
                    Return xpCollectionSD
                End If
            ElseIf TypCollection = GetType(tTlacakKartaPohybyObdobie) Then
                ' zvoleneSklady carries a flag in Item1 meaning all stores are selected and the
                ' chosen tSklad objects in Item2. The Oid list is used for the query, the objects
                ' for the printed store numbers.
                Dim zvoleneSklady = DajZvoleneSklady()
                Dim zvoleneSkladyOid As List(Of Guid) = DajZvoleneSkladyOid()
                Dim zvoleneObdobie As Integer = DajZvoleneObdobie()
                Dim jeZapnutePouzitDatumOdDo As Boolean = DajJeZapnutePouzitDatumOdDo()
                ' The time part is removed so the comparisons below against DokladFS.Datum.Date
                ' include both boundary days.
                Dim zvolenyDatumOd As Date = DajZvolenyDatumOd.Date
                Dim zvolenyDatumDo As Date = DajZvolenyDatumDo.Date
                Dim zvoleneTypyPohybov As List(Of TlacakPohybySkladKarta.eTypPohybuPolozky) = DajZvoleneTypyPohybov()
                Dim zvoleneTovaroveSkupiny As String() = DajZvoleneTovaroveSkupiny()

                ' Card query starts limited to the chosen stores; later conditions are chained
                ' onto it before it is enumerated.
                Dim kartyZDatabazy = From k As tKarta In New XPQuery(Of tKarta)(Uow) Where zvoleneSkladyOid.Contains(k.Sklad.Oid)

                ' When Stepanow is off, only cards of type VyrobokPotravinaPohladavka are printed.
                If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Stepanow = False Then kartyZDatabazy = From k As tKarta In kartyZDatabazy Where k.Typ = eTypKarty.VyrobokPotravinaPohladavka
                ' The goods group filter applies only when its layout item is shown and at least
                ' one group is chosen; an empty selection means no group limit.
                If layTovSkupiny.Visibility = LayoutVisibility.Always AndAlso zvoleneTovaroveSkupiny.Any Then
                    'ak je vybrany filter uzivatelom vyhladaj iba zvolene tovarove skupiny 
                    kartyZDatabazy = From k As tKarta In kartyZDatabazy Where zvoleneTovaroveSkupiny.Contains(k.Katalog.KartaSkupina.Skupina)
                End If
                'ak je zapnuty tlac kariet iba z Gridu Vyberu Skupin Stems tak preplnim tie iba
                If jeVyberZGriduVlastny Then kartyZDatabazy = DajKartyFiltrovanePodlaVlastnehoVyberuZGridu(kartyZDatabazy)

                ' The three print modes below are independent. If several flags are set their rows
                ' are appended to this same collection, and later modes overwrite Filter1 and
                ' Filter2. If none is set, the collection is returned with no added rows.
                Dim xpCollectionDisplay As New XPCollectionSunDisplay(CType(Uow, Session), GetType(tTlacakKartaPohybyObdobie), False)
                If jeTlacStavuZasobLiehuBRILETOR = True Then
                    Dim listTlacakKartaPohybyObdobie As New List(Of tTlacakKartaPohybyObdobie)
                    For Each k As tKarta In kartyZDatabazy
                        Dim itemRow As New tTlacakKartaPohybyObdobie(Uow)
                        itemRow.Karta = k
                        itemRow.Obdobie = zvoleneObdobie
                        listTlacakKartaPohybyObdobie.Add(itemRow)
                    Next
                    ' Drops rows where both VkladPrichod and VkladVydaj are zero; rows with either
                    ' one nonzero stay.
                    If DajNetlacitKartySNulovymStavom() Then listTlacakKartaPohybyObdobie = listTlacakKartaPohybyObdobie.Where(Function(k As tTlacakKartaPohybyObdobie) (k.VkladPrichod <> 0.00 OrElse k.VkladVydaj <> 0.00)).ToList
                    parentTlacakParam.objtParametreReport.FilterGridPopis = Join(zvoleneSklady.Item2.Select(Function(s As tSklad) s.Cislo).ToArray, ", ")
                    xpCollectionDisplay.AddRange(listTlacakKartaPohybyObdobie)
                End If

                If jeTlacSkladovychPrehladovBRILETOR = True Then
                    Dim listTlacakKartaPohybyObdobie As New List(Of tTlacakKartaPohybyObdobie)
                    For Each itemKarta As tKarta In kartyZDatabazy
                        Dim itemRow As New tTlacakKartaPohybyObdobie(Uow)
                        itemRow.Karta = itemKarta

                        ' Items of this card whose document movement type is among the chosen
                        ' ones; the query runs per card, once for each sum below.
                        Dim pohybyPol = From p As tPolFS In New XPQuery(Of tPolFS)(Uow) _
                        Where p.SkladKarta Is itemKarta AndAlso zvoleneTypyPohybov.Contains(CType(p.DokladFS.Tpoh, TlacakPohybySkladKarta.eTypPohybuPolozky))
                        ' A date range replaces the period. Without it, a calendar year matches
                        ' the month of the document date, and any other year matches the
                        ' document's ObdobieMesiac.
                        If jeZapnutePouzitDatumOdDo = True Then
                            pohybyPol = From p As tPolFS In pohybyPol Where p.DokladFS.Datum.Date >= zvolenyDatumOd AndAlso p.DokladFS.Datum.Date <= zvolenyDatumDo
                        Else
                            If CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny = True Then
                                pohybyPol = From p As tPolFS In pohybyPol Where p.DokladFS.Datum.Month = zvoleneObdobie
                            Else
                                pohybyPol = From p As tPolFS In pohybyPol Where p.DokladFS.ObdobieMesiac = zvoleneObdobie
                            End If
                        End If
                        ' Quantity adds receipts and issues in the measure unit, so a card with 10
                        ' received and 4 issued shows 14.
                        itemRow.Mnozstvo = pohybyPol.Sum(Function(p As tPolFS) p.Prijem_mj + p.Vydaj_mj)
                        If jeZapnutePouzitDatumOdDo = True Then
                            ' With a date range the four period totals are not computed; each gets
                            ' the fixed value -9999 instead.
                            itemRow.VEZaObdobie = -9999
                            itemRow.VIZaObdobie = -9999
                            itemRow.PEZaObdobie = -9999
                            itemRow.PIZaObdobie = -9999
                        Else
                            itemRow.VEZaObdobie = DajPohybZaObdobie("VE", itemKarta, zvoleneObdobie)
                            itemRow.VIZaObdobie = DajPohybZaObdobie("VI", itemKarta, zvoleneObdobie)
                            itemRow.PEZaObdobie = DajPohybZaObdobie("PE", itemKarta, zvoleneObdobie)
                            itemRow.PIZaObdobie = DajPohybZaObdobie("PI", itemKarta, zvoleneObdobie)
                        End If
                        ' Price is the sum of CenaBezDph over the same filtered items used for the
                        ' quantity.
                        itemRow.Cena = pohybyPol.Sum(Function(p As tPolFS) p.CenaBezDph)
                        listTlacakKartaPohybyObdobie.Add(itemRow)
                    Next
                    If DajNetlacitKartySNulovymStavom() = True Then listTlacakKartaPohybyObdobie = listTlacakKartaPohybyObdobie.Where(Function(k As tTlacakKartaPohybyObdobie) (k.VkladPrichod <> 0.00 OrElse k.VkladVydaj <> 0.00)).ToList

                    'naplnenie parametrov pre zobrazenie vo zostave
                    parentTlacakParam.objtParametreReport.Filter1 = Join(zvoleneTypyPohybov.Select(Function(t) t.ToString).ToArray, ",  ")
                    ' Describes the period for the report header, either as the date range in
                    ' format_ddMMyyyy or as the period number.
                    Dim obdobieRozsah As String = String.Format("{0}", If(jeZapnutePouzitDatumOdDo, String.Format("Od  {0}  Do  {1}", zvolenyDatumOd.ToString(format_ddMMyyyy), zvolenyDatumDo.ToString(format_ddMMyyyy)), String.Format("Obdobie:  {0}", zvoleneObdobie)))
                    Dim hmotnostPrepocet As String = String.Format("Hmotnosť:  {0}", listTlacakKartaPohybyObdobie.Select(Function(p As tTlacakKartaPohybyObdobie) p.Mnozstvo).Sum())
                    ' Volume adds MnozstvoPrepoctoveAlkohol only for rows whose Vkladka is
                    ' alkohol, while weight adds Mnozstvo over all rows.
                    Dim objemPrepocet As String = String.Format("Objem:  {0}", listTlacakKartaPohybyObdobie.Where(Function(p As tTlacakKartaPohybyObdobie) p.Vkladka = Tlacak.eVkladka.alkohol).Select(Function(p As tTlacakKartaPohybyObdobie) p.MnozstvoPrepoctoveAlkohol).Sum())
                    parentTlacakParam.objtParametreReport.Filter2 = String.Format("{0},   {1},   {2}", obdobieRozsah, hmotnostPrepocet, objemPrepocet)
                    ' Item1 true prints "Všetky"; otherwise the chosen store numbers are joined
                    ' with commas.
                    parentTlacakParam.objtParametreReport.FilterGridPopis = String.Format("Sklady:  {0}", If(zvoleneSklady.Item1, "Všetky", Join(zvoleneSklady.Item2.Select(Function(s As tSklad) s.Cislo).ToArray, ", ")))
                    xpCollectionDisplay.AddRange(listTlacakKartaPohybyObdobie)
                End If

                If jeTlacObratuStavovALitrovAlkoholu = True Then
                    Dim listRow As New List(Of tTlacakKartaPohybyObdobie)
                    For Each itemKarta As tKarta In kartyZDatabazy
                        Dim row As New tTlacakKartaPohybyObdobie(Uow)
                        row.Karta = itemKarta
                        row.Obdobie = zvoleneObdobie
                        ' Each of the four totals is computed only for the movement types chosen
                        ' for that group.
                        row.VEZaObdobie = DajPohybZaObdobie(DajZvoleneTypyVE, itemKarta, zvoleneObdobie)
                        row.VIZaObdobie = DajPohybZaObdobie(DajZvoleneTypyVI, itemKarta, zvoleneObdobie)
                        row.PEZaObdobie = DajPohybZaObdobie(DajZvoleneTypyPE, itemKarta, zvoleneObdobie)
                        row.PIZaObdobie = DajPohybZaObdobie(DajZvoleneTypyPI, itemKarta, zvoleneObdobie)
                        listRow.Add(row)
                    Next
                    ' The chosen types are listed in the order VE, VI, PE, PI, then joined with
                    ' commas into Filter1.
                    Dim zvoleneTypyObratov = DajZvoleneTypyVE().Concat(DajZvoleneTypyVI().Concat(DajZvoleneTypyPE()).Concat(DajZvoleneTypyPI()))
                    parentTlacakParam.objtParametreReport.Filter1 = Join(zvoleneTypyObratov.ToArray, ", ")
                    parentTlacakParam.objtParametreReport.Filter2 = Join(zvoleneSklady.Item2.Select(Function(s As tSklad) s.Cislo).ToArray, ", ")
                    parentTlacakParam.objtParametreReport.FilterGrid = Join(zvoleneTovaroveSkupiny, ", ")
                    xpCollectionDisplay.AddRange(listRow)
                End If

                Return xpCollectionDisplay
            ElseIf TypCollection = GetType(tPolFS) Then
                ' Criteria stay Nothing until DoplnCriteria adds the first condition; with no
                ' conditions added, the collection is not limited by criteria.
                Dim criteriaSumar As DevExpress.Data.Filtering.CriteriaOperator = Nothing
                Dim sortProperty As DevExpress.Xpo.SortProperty = Nothing
                Dim zvoleneObdobie As Integer = DajZvoleneObdobie()
                Dim jeZapnutePouzitDatumOdDo As Boolean = DajJeZapnutePouzitDatumOdDo()
                Dim zvolenyDatumOd As Date = DajZvolenyDatumOd()
                Dim zvolenyDatumDo As Date = DajZvolenyDatumDo()
                Dim zvoleneSklady = DajZvoleneSklady()

                Dim stringObdobie = ""
                Dim stringSklady = ""
                ' The date range has priority. A period of 0 with the range off adds no time
                ' condition and leaves stringObdobie empty.
                If jeZapnutePouzitDatumOdDo = True Then
                    criteriaSumar = DoplnCriteria(criteriaSumar, DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tPolFS)(Function(f As tPolFS) (f.DokladFS.Datum.Date >= zvolenyDatumOd AndAlso f.DokladFS.Datum.Date <= zvolenyDatumDo)))
                    stringObdobie = String.Format("Dátum: od {0} do {1}", zvolenyDatumOd.ToString(format_ddMMyyyy), zvolenyDatumDo.ToString(format_ddMMyyyy))
                Else
                    If zvoleneObdobie <> 0 Then
                        If CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny = True Then
                            criteriaSumar = DoplnCriteria(criteriaSumar, DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tPolFS)(Function(f As tPolFS) f.DokladFS.Datum.Month = zvoleneObdobie))
                        Else
                            criteriaSumar = DoplnCriteria(criteriaSumar, DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tPolFS)(Function(f As tPolFS) f.DokladFS.ObdobieMesiac = zvoleneObdobie))
                        End If
                        stringObdobie = String.Format("Obdobie: {0}", zvoleneObdobie)
                    End If
                End If
                ' Choosing all stores adds no store condition; otherwise items are limited to
                ' cards in the chosen stores.
                If zvoleneSklady.Item1 = True Then
                    'vyber zvoleneho skladu vo tlacivach
                    stringSklady = "Sklady: Všetky"
                Else
                    'vyber zvoleneho skladu vo tlacivach
                    Dim listOid As IEnumerable(Of Guid) = zvoleneSklady.Item2.Select(Function(s As tSklad) s.Oid)
                    criteriaSumar = DoplnCriteria(criteriaSumar, DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tPolFS)(Function(f As tPolFS) listOid.Contains(f.SkladKarta.Sklad.Oid)))
                    stringSklady = String.Format("Sklady: {0}", Join(zvoleneSklady.Item2.Select(Function(s As tSklad) s.Cislo).ToArray, ", "))
                End If
                If jeTlacZaznamuOPrijmeAVydajiBRILETOR = True Then
                    ' Both PE variants keep only documents whose Tpoh is 100, and both VE variants
                    ' keep only those whose Tpoh is 200. Any other choice adds no movement-type
                    ' condition.
                    Select Case DajZvolenyTypZaznamuOPrijmeAVydaji()
                        Case eTypZaznamuOPrijmeAVydaji.PE_pol, eTypZaznamuOPrijmeAVydaji.PE_datum
                            criteriaSumar = DoplnCriteria(criteriaSumar, DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tPolFS)(Function(f As tPolFS) CType(f.DokladFS.Tpoh, Integer) = 100))
                        Case eTypZaznamuOPrijmeAVydaji.VE_pol, eTypZaznamuOPrijmeAVydaji.VE_datum
                            criteriaSumar = DoplnCriteria(criteriaSumar, DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tPolFS)(Function(f As tPolFS) CType(f.DokladFS.Tpoh, Integer) = 200))
                    End Select
                    ' Same card type limit as in the card query above, applied to the item's card
                    ' when Stepanow is off.
                    If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Stepanow = False Then criteriaSumar = DoplnCriteria(criteriaSumar, DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tPolFS)(Function(f As tPolFS) f.SkladKarta.Typ = eTypKarty.VyrobokPotravinaPohladavka))
                    parentTlacakParam.objtParametreReport.FilterGrid = String.Format("{0};   {1}", stringObdobie, stringSklady)
                End If

                ' The collection is loaded, copied to a list and emptied, and then refilled with
                ' the kept items, so the report gets the same collection object without the zero
                ' rows.
                If DajNetlacitKartySNulovymStavom() = True Then
                    Dim collectionU As XPCollectionSunDisplay = New XPCollectionSunDisplay(CType(Uow, Session), GetType(tPolFS), criteriaSumar, sortProperty)
                    Dim itemList As List(Of tPolFS) = collectionU.Cast(Of tPolFS).ToList
                    'teraz z tohto listu vymazem tie riadky ktore nemaju na vstupe ziaden pohyb skladu a hodim cely hotovy list do kolekcie podla ktorej generujem tlac
                    collectionU.RemoveAll()
                    ' An item is removed only when FInventarZvys, Prijem and Vydaj are all zero.
                    itemList.RemoveAll(Function(k As tPolFS) (k.FInventarZvys = 0.00 AndAlso k.Prijem = 0.00 AndAlso k.Vydaj = 0.00))
                    collectionU.AddRange(itemList)
                    Return collectionU
                Else
                    ' vyber vsetkych pohybov v lt v danom obdobi
                    Return New XPCollectionSunDisplay(CType(Uow, Session), GetType(tPolFS), criteriaSumar, sortProperty)
                End If
            ElseIf TypCollection = GetType(tKarta) Then
                If jeVyberZGriduVlastny = True Then
                    ' Starts from all cards and lets the shared own-selection filter narrow them;
                    ' the result is materialised into the collection.
                    Dim qKartyByOid = From k As tKarta In New XPQuery(Of tKarta)(Uow) Select k
                    qKartyByOid = DajKartyFiltrovanePodlaVlastnehoVyberuZGridu(qKartyByOid)
                    Dim xpCollectionZostava As New XPCollectionSunDisplay(CType(Uow, Session), GetType(tKarta), False)
                    xpCollectionZostava.AddRange(qKartyByOid.ToList)

                    ' Whether prices and losses should be printed is passed to the report as the
                    ' Boolean text in Filter1 and Filter2.
                    parentTlacakParam.objtParametreReport.Filter1 = Me.DajJeZapnuteTlacitCeny.ToString
                    parentTlacakParam.objtParametreReport.Filter2 = Me.DajJeZapnuteTlacitStraty.ToString
                    Return xpCollectionZostava
                Else

                    Dim criteriaSumar As DevExpress.Data.Filtering.CriteriaOperator = Nothing
                    Dim sortProperty As DevExpress.Xpo.SortProperty = Nothing
                    If JeTlacKarietZGriduKomponentara = True Then
                        ' Printing from the komponentar grid limits the result to one card, the
                        ' Vyrobok of the focused row; this expects that row to be a tKomponentar.
                        criteriaSumar = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tKarta.Oid)), CType(DajFocusedRow, tKomponentar).Vyrobok.Oid)
                    End If
                    Return New XPCollectionSunDisplay(CType(Uow, Session), GetType(tKarta), criteriaSumar, sortProperty)
                End If
            End If
        End If
        ' Reached for the excise report with its flag off, or for a TypCollection none of the
        ' branches handle.
        Return New XPCollectionSunDisplay(CType(Uow, Session), TypCollection, False)
    End Function

End Class
End Namespace
