' Computes box-scanning summaries for production in four parts: it chooses and stores the active
' packaging per plan and workstation, turns raw good and NG scans into report rows, and keeps the
' stored summary rows (tBjScanSumarny) in line with scans and manual corrections. VratRiadky
' groups scans by working day (scan time shifted back six hours), workstation or machine, product
' and shift into a header row plus per-packaging rows. VratRiadkySKorekciami adds the corrections
' kept in summary rows on top of those rows. GenerujSumare writes scan totals into summary rows
' while keeping each row's correction delta (GoodCelkom minus Good, and the same for NG and loss
' time), then PrepocitajKorekcie recomputes derived totals and visibility; PriradStarsieSkeny and
' NastavNuloveBalenie edit the same rows. In report rows and summary rows a box quantity of -1
' stands for good scans whose quantity is unknown, and 0 marks the sum row.
Imports DevExpress.Xpo

''' <summary>
''' BOX skenery – operácie so skenmi krabíc
''' </summary>
Public NotInheritable Class BjKrabiceSkenovanie

    ''' <summary>
    ''' Vráti aktívne balenie pre plánovaný výrobok. Ak balenie nie je jednoznačné, vyhodí výnimku.
    ''' </summary>
    Public Shared Function AktivneBalenie(plan As tBjPlanVyroby, pracovisko As tBjPracovisko) As tMjPV
        'pokus o nájdenie v nevyukladanej dátovej vrstve
        Dim kluc As String = $"{pracovisko.Oid.ToString("N")}{plan.Oid.ToString("N")}"
        ' The key joins the workstation and plan Oids as dash-less hex strings, so there is one
        ' active packaging per workstation and plan. Pending objects of the unit of work are
        ' searched before the stored data is queried, so an entity created by NastavBalenie in the
        ' same unit of work and not yet committed is still found.
        Dim existujuce As tBjAktivneBalenie = plan.Uow.GetObjectsToSave.OfType(Of tBjAktivneBalenie).FirstOrDefault(Function(x) Not x.IsDeleted AndAlso x.Kluc = kluc)
        If existujuce Is Nothing Then
            existujuce = (From x In New XPQuery(Of tBjAktivneBalenie)(plan.Uow) Where x.Kluc = kluc).FirstOrDefault
        End If

        'ak sa našlo, entita je už založená, vráti sa jej obsah
        If existujuce IsNot Nothing Then
            'kontrola platnosti balenia
            If existujuce.Balenie Is Nothing OrElse existujuce.Balenie.IsDeleted OrElse existujuce.Balenie.Katalog IsNot plan.Vyrobok.Katalog Then
                ' A stored choice is rejected rather than silently replaced when its packaging was
                ' deleted or belongs to another catalog item than the plan's product; the user has
                ' to choose again through NastavBalenie.
                Throw New InvalidOperationException("Zvoľte znovu aktívne balenie výrobku.")
            End If

            'kontrola či sa nezmenil prepočet
            If (TorteVanVypocet.Balenie(existujuce.Balenie) <> existujuce.PocetKusov) Then
                ' PocetKusov is the piece count saved when the packaging was chosen; if the
                ' packaging now computes a different count (say 12 saved, 10 now), scans before
                ' and after would use different factors, so a new confirmation is required.
                Throw New InvalidOperationException("Prepočet aktívneho balenia sa zmenil. Zvoľte balenie znovu.")
            End If

            Return existujuce.Balenie
        End If

        'balenie zvolené v pláne
        If plan.BjBalenie IsNot Nothing Then
            ' Fallback order: stored workstation choice first, then the packaging set on the plan,
            ' then the only packaging of the product.
            Return plan.BjBalenie
        End If

        'nenašla sa entita, zvolí sa jediné balenie výrobku
        Dim balenia As List(Of tMjPV) = (From x As tMjPV In plan.Vyrobok.Katalog.VsetkyMJ Where Not x.IsDeleted AndAlso x.Typ = eTypMJ.Balenie).ToList

        ' Only non-deleted units of type Balenie are candidates; with zero or several of them no
        ' choice is possible and the exception below follows.
        If balenia.Count = 1 Then
            Return balenia(0)
        End If

        'balenie nie je jednoznačné
        Throw New InvalidOperationException("Vyberte balenie výrobku.")
    End Function

    ''' <summary>
    ''' Nastaví aktívne balenie pre plánovaný výrobok
    ''' </summary>
    Public Shared Sub NastavBalenie(plan As tBjPlanVyroby, pracovisko As tBjPracovisko, balenie As tMjPV)
        'kontrola že patrí k výrobku
        If balenie Is Nothing OrElse balenie.Katalog IsNot plan.Vyrobok.Katalog Then
            ' Validation runs before any lookup, so a packaging of another product leaves the unit
            ' of work unchanged.
            Throw New InvalidOperationException("Balenie nepatrí vybranému výrobku.")
        End If

        'výpočet prepočtu
        Dim upt As Integer = TorteVanVypocet.Balenie(balenie)

        'pokus o nájdenie v nevyukladanej dátovej vrstve
        Dim kluc As String = $"{pracovisko.Oid.ToString("N")}{plan.Oid.ToString("N")}"
        ' The piece count was computed before this lookup, so if TorteVanVypocet.Balenie throws,
        ' no entity is created or changed. The lookup is the same as in AktivneBalenie, so both
        ' methods resolve the same entity for a key.
        Dim existujuce As tBjAktivneBalenie = plan.Uow.GetObjectsToSave.OfType(Of tBjAktivneBalenie).FirstOrDefault(Function(x) Not x.IsDeleted AndAlso x.Kluc = kluc)
        If existujuce Is Nothing Then
            existujuce = (From x In New XPQuery(Of tBjAktivneBalenie)(plan.Uow) Where x.Kluc = kluc).FirstOrDefault
        End If

        'nevyukladaná dátová vrstva resp. tiež nie je v DB
        'založenie novej entity
        If existujuce Is Nothing Then
            ' The new entity lives only in plan.Uow and nothing is committed here; AktivneBalenie
            ' on the same unit of work still finds it among the objects to save.
            existujuce = New tBjAktivneBalenie(plan.Uow) With {.Oid = Guid.NewGuid, .Kluc = kluc, .Plan = plan, .Pracovisko = pracovisko}
        End If

        'nastavenie novej hodnoty
        existujuce.Balenie = balenie
        ' Saving the count lets AktivneBalenie detect a later change of the packaging's
        ' conversion.
        existujuce.PocetKusov = upt
    End Sub

    ''' <summary>
    ''' Vráti počet kusov aktívneho balenia pre prepočet množstva
    ''' </summary>
    Public Shared Function PocetKusov(plan As tBjPlanVyroby, pracovisko As tBjPracovisko) As Integer
        ' Any exception from AktivneBalenie or the calculation passes through; VratAktualneBalenie
        ' turns InvalidOperationException and OverflowException into no value.
        Return TorteVanVypocet.Balenie(AktivneBalenie(plan, pracovisko))
    End Function

    ''' <summary>
    ''' Vráti list dostupných balení pre výrobok
    ''' </summary>
    Public Shared Function PlatneBalenia(plan As tBjPlanVyroby) As List(Of tMjPV)
        'načítanie balení
        Dim balenia As New List(Of tMjPV)
        ' Packagings whose piece count cannot be computed (InvalidOperationException or
        ' OverflowException) are left out instead of failing the whole list. The kept ones are
        ' then sorted ascending by piece count, which computes the count a second time per item.
        For Each balenie As tMjPV In plan.Vyrobok.Katalog.VsetkyMJ
            'vynechaný typ
            If balenie.IsDeleted OrElse balenie.Typ <> eTypMJ.Balenie Then Continue For

            'pokus o výpočet
            Try
                ' The result is discarded; the call only tests that a count can be computed.
                TorteVanVypocet.Balenie(balenie)

                balenia.Add(balenie)
            Catch ex As InvalidOperationException
            Catch over As OverflowException
            End Try
        Next

        'zoradenie podľa počtu kusov
        PlatneBalenia = (From x In balenia Order By TorteVanVypocet.Balenie(x)).ToList
    End Function

    ''' <summary>
    ''' Vráti súčet kusov riadkov
    ''' </summary>
    Public Shared Function SucetKusov(riadky As IEnumerable(Of BjKrabiceRiadok)) As Integer?
        ' Materialised once so the sequence is enumerated a single time for both the check and the
        ' sum.
        Dim zoznam As List(Of BjKrabiceRiadok) = riadky.ToList

        ' One row with unknown pieces makes the total unknown (Nothing) instead of an undercount;
        ' an empty sequence sums to 0.
        If zoznam.Any(Function(x) Not x.GoodPcs.HasValue) Then
            Return Nothing
        End If

        Return zoznam.Sum(Function(x) x.GoodPcs.GetValueOrDefault)
    End Function

    ''' <summary>
    ''' Vráti TOTAL riadkov
    ''' </summary>
    Public Shared Function Sumar(riadky As IEnumerable(Of BjKrabiceRiadok), typ As BjKrabiceTypRiadku, nazov As String) As BjKrabiceRiadok
        ' Only Vyrobok header rows are summed, whatever typ is; typ only sets the type of the
        ' returned row. Header rows already contain their packaging rows, so adding Balenie rows
        ' would count boxes twice.
        Dim zoznam As List(Of BjKrabiceRiadok) = (From x In riadky Where x.Typ = BjKrabiceTypRiadku.Vyrobok).ToList
        Dim total As New BjKrabiceRiadok With {.Typ = typ, .Mch = nazov, .Model = "TOTAL"}

        total.Good = zoznam.Sum(Function(x) x.Good.GetValueOrDefault)
        ' GoodPcs goes through SucetKusov, so one header with unknown pieces makes the total
        ' Nothing; the other sums treat missing values as 0.
        total.GoodPcs = SucetKusov(zoznam)
        total.NG = zoznam.Sum(Function(x) x.NG.GetValueOrDefault)
        total.Uptime = zoznam.Sum(Function(x) x.Uptime.GetValueOrDefault)
        total.LossTime = zoznam.Sum(Function(x) x.LossTime.GetValueOrDefault)

        Return total
    End Function

    ''' <summary>
    ''' Pomocná štruktúra pre korekcie
    ''' </summary>
    Private Class Korekcia
        ''' <summary>
        ''' Good, NG and LossTime hold correction deltas (total minus scanned value of a summary
        ''' row), PovodnyGood the scanned good count, PocetKusov the row's box quantity and PlanOid
        ''' the row's box plan.
        ''' </summary>
        Public Den As Date
        Public PracoviskoOid As Guid
        Public ProduktOid As Guid
        Public Smena As eTypZmeny
        Public PocetKusov As Integer
        Public Good As Integer
        Public PovodnyGood As Integer
        Public PlanOid As Guid
        Public NG As Integer
        Public LossTime As Integer
    End Class

    ''' <summary>
    ''' Načíta korekcie zo sumárnych riadkov pre dni a pracoviská skenov
    ''' </summary>
    Private Shared Function NacitajKorekcie(skeny As List(Of tBjScan)) As List(Of Korekcia)
        '0 - načítanie riadkov korekcie
        Dim min As Date = (From x As tBjScan In skeny Select x.Datum.AddHours(-6).Date).Min
        ' The working day starts at 06:00: times are shifted back six hours before taking the
        ' date, so a scan at 05:30 belongs to the previous working day. The upper bound is
        ' exclusive, one day after the last working day.
        Dim max As Date = (From x As tBjScan In skeny Select x.Datum.AddHours(-6).Date).Max.AddDays(1)
        Dim pracoviska As List(Of Guid) = (From x As tBjScan In skeny Select x.Pracovisko.Oid).Distinct.ToList
        Dim korekcie As List(Of Korekcia) = New List(Of Korekcia)
        ' A separate unit of work is opened and disposed, and only plain values are copied into
        ' Korekcia, so no summary object stays tied to the scans' unit of work. skeny(0) and Min
        ' need a non-empty list, which VratRiadkySKorekciami ensures.
        Using uow As New UnitOfWorkEcoSun(skeny(0).Uow.AplikaciaData)
            For Each zaznam As tBjScanSumarny In (From x In New XPQuery(Of tBjScanSumarny)(uow) _
                                    Where x.Datum >= min AndAlso x.Datum < max AndAlso pracoviska.Contains(x.Pracovisko.Oid)).ToList
                korekcie.Add(New Korekcia With {.Den = zaznam.Datum.Date, .PracoviskoOid = zaznam.Pracovisko.Oid, .ProduktOid = zaznam.ProduktOid, .Smena = zaznam.Smena, .PocetKusov = zaznam.BoxPocetKusov,
                                                .Good = zaznam.GoodCelkom - zaznam.Good, .PovodnyGood = zaznam.Good, .PlanOid = zaznam.BoxPlanOid, .NG = zaznam.NGCelkom - zaznam.NG, .LossTime = zaznam.LossTimeCelkom - zaznam.LossTime})
            Next
        End Using

        Return korekcie
    End Function

    ''' <summary>
    ''' Vráti balenie na základe parametrov
    ''' </summary>
    Private Shared Function VratAktualneBalenie(pracovisko As tBjPracovisko, den As Date, produkt As Guid, planOid As Guid) As Integer?
        ' An InvalidOperationException or OverflowException from the lookup or from AktivneBalenie
        ' means no packaging can be determined and yields Nothing, as does a missing plan.
        Try
            ' A fresh unit of work re-reads the workstation and the plan, so the result does not
            ' depend on objects loaded in the caller's unit of work.
            Using uow As New UnitOfWorkEcoSun(pracovisko.Uow.AplikaciaData)
                Dim otvorenePracovisko As tBjPracovisko = uow.FindObjectByOid(Of tBjPracovisko)(pracovisko.Oid, False)
                ' An explicit plan Oid wins; with Guid.Empty the single matching plan of the day
                ' is searched, and NajdiPlan gives Nothing when zero or several plans match.
                Dim plan As tBjPlanVyroby = If(planOid <> Guid.Empty, uow.FindObjectByOid(Of tBjPlanVyroby)(planOid, False), NajdiPlan(otvorenePracovisko, den, produkt))

                If plan IsNot Nothing Then
                    Return BjKrabiceSkenovanie.PocetKusov(plan, otvorenePracovisko)
                End If
            End Using
        Catch ex As InvalidOperationException
        Catch ex As OverflowException
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Vráti riadky sumarizačného výpisu na základe načítaných skenov a korekcií
    ''' </summary>
    Public Shared Function VratRiadkySKorekciami(skeny As IEnumerable(Of tBjScan), Optional oddelenie As Boolean = False, Optional zivyPrestoj As Boolean = False, Optional vsetkyBalenia As Boolean = False) As List(Of BjKrabiceRiadok)
        'filtrácia bez produktu
        Dim data As List(Of tBjScan) = (From x In skeny Where x.Produkt IsNot Nothing).ToList

        ' Scans without a product are dropped first; an empty set returns early, which also keeps
        ' NacitajKorekcie from reading the first element of an empty list.
        If data.Count = 0 Then Return New List(Of BjKrabiceRiadok)

        'načítanie riadkov
        Dim zoznam As List(Of BjKrabiceRiadok) = VratRiadky(data, oddelenie, zivyPrestoj, True)

        '2 - načítanie korekcií
        Dim korekcie As List(Of Korekcia) = NacitajKorekcie(data)
        ' VratRiadky was asked for all packaging rows, so each packaging has its own row for
        ' corrections to be added to. Corrections are keyed by working day, workstation, product
        ' and shift, the same key as the scan groups below; tuple keys compare by value.
        Dim skupinyKor As Dictionary(Of (Date, Guid, Guid, eTypZmeny), List(Of Korekcia)) = korekcie.GroupBy(Function(x) (x.Den, x.PracoviskoOid, x.ProduktOid, x.Smena)).ToDictionary(Function(x) x.Key, Function(x) x.ToList)

        'balenia pre skupiny, ktoré majú iba chybné kusy
        Dim skup As New Dictionary(Of (Date, Guid, Guid, Integer), HashSet(Of Integer))

        '3 - korekcie pre zmenu obsahu v sumarizačných riadkoch
        For Each grupa As IGrouping(Of (Date, Guid, Guid, eTypZmeny), tBjScan) In data.GroupBy(Function(x) (x.Datum.AddHours(-6).Date, x.Pracovisko.Oid, x.Produkt.Oid, x.Smena))
            'korekcie
            Dim korekcieGrupy As List(Of Korekcia) = Nothing
            ' A group without stored corrections gets an empty list, so the lookups below need no
            ' null checks.
            If Not skupinyKor.TryGetValue(grupa.Key, korekcieGrupy) Then
                korekcieGrupy = New List(Of Korekcia)
            End If

            'hlavička v sumarizačnom riadku
            Dim prvy As tBjScan = grupa.First
            ' With oddelenie, rows are matched by machine and shift is ignored, because VratRiadky
            ' then merges all workstations and shifts of a machine into one header; several scan
            ' groups can therefore add their corrections to the same rows.
            Dim pracoviskoOid As Guid = If(oddelenie, prvy.Pracovisko.Stroj.Oid, prvy.Pracovisko.Oid)
            Dim riadky As List(Of BjKrabiceRiadok) = (From x In zoznam Where x.Datum = grupa.Key.Item1 AndAlso x.ProduktOid = grupa.Key.Item3 AndAlso
                                                      If(oddelenie, x.StrojOid, x.PracoviskoOid) = pracoviskoOid AndAlso (oddelenie OrElse x.Smena = grupa.Key.Item4)).ToList
            ' Exactly one header is expected per key; Single throws otherwise.
            Dim total As BjKrabiceRiadok = riadky.Single(Function(x) x.Typ = BjKrabiceTypRiadku.Vyrobok)

            'počty skenov
            Dim dobre As Integer = grupa.Count(Function(x) x.Typ = tBjScan.eTypScan.Dobry)
            Dim chybne As Integer = grupa.Count(Function(x) x.Typ = tBjScan.eTypScan.Chybny)
            ' Distinct box quantities of good scans, with -1 for scans without a quantity,
            ' matching the keys VratRiadky uses for its packaging rows.
            Dim balenia As List(Of Integer) = (From x In grupa Where x.Typ = tBjScan.eTypScan.Dobry Select If(x.BoxMnozstvo > 0, x.BoxMnozstvo, -1)).Distinct.ToList

            'zber plánu
            Dim korekciaNula As Korekcia = korekcieGrupy.FirstOrDefault(Function(x) x.PocetKusov = 0)
            ' The plan comes from the sum-row correction if it has one, otherwise from the first
            ' scan's BoxPlan, otherwise Guid.Empty. Only correction-only packagings (no scanned
            ' good, positive correction) of that same plan are then added as extra packagings.
            Dim planOid As Guid = If(korekciaNula IsNot Nothing AndAlso korekciaNula.PlanOid <> Guid.Empty, korekciaNula.PlanOid, If(prvy.BoxPlan IsNot Nothing, prvy.BoxPlan.Oid, Guid.Empty))

            'balenia, ktoré majú iba korekciu
            balenia.AddRange(korekcieGrupy.Where(Function(x) x.PocetKusov > 0 AndAlso x.PovodnyGood = 0 AndAlso x.Good > 0 AndAlso x.PlanOid <> Guid.Empty AndAlso x.PlanOid = planOid).Select(Function(x) x.PocetKusov).Except(balenia))

            'pridanie riadkov balenia, najprv ktoré chýbajú
            For Each balenie As Integer In balenia
                'zistenie riadku balenia
                Dim zaznam As BjKrabiceRiadok = riadky.SingleOrDefault(Function(x) x.Typ = BjKrabiceTypRiadku.Balenie AndAlso x.PcsBox.GetValueOrDefault(-1) = balenie)

                'ak neexistuje, založí sa
                If zaznam Is Nothing Then
                    ' A header with a breakdown already has the TOTAL - prefix, which is stripped
                    ' so the new packaging row shows the plain model name.
                    Dim model As String = If(total.MaRozpis, total.Model.Substring("TOTAL - ".Length), total.Model)

                    'pripojenie
                    zaznam = New BjKrabiceRiadok With {.Typ = BjKrabiceTypRiadku.Balenie, .Datum = total.Datum, .PracoviskoOid = total.PracoviskoOid, .StrojOid = total.StrojOid, .ProduktOid = total.ProduktOid,
                                                       .PlanOid = planOid, .Smena = total.Smena, .Mch = total.Mch, .Shift = total.Shift, .Model = model, .Code = total.Code, .PcsBox = balenie, .Good = 0, .GoodPcs = 0}
                    ' Added to both lists: zoznam is regrouped in step 4, and riadky keeps later
                    ' lookups in this group consistent.
                    zoznam.Add(zaznam)
                    riadky.Add(zaznam)
                End If

                'hľadanie korekcie
                Dim korekciaBalenia As Korekcia = korekcieGrupy.FirstOrDefault(Function(x) x.PocetKusov = balenie)
                ' A packaging-specific correction wins. Otherwise the sum-row correction is used
                ' only when there is one packaging and no per-packaging correction, so it is never
                ' assigned twice; for one packaging of 12 and a sum-row correction of 3, Good
                ' grows by 3 and GoodPcs by 36.
                Dim good As Integer = If(korekciaBalenia Is Nothing,
                                         If(korekciaNula IsNot Nothing AndAlso balenia.Count = 1 AndAlso Not korekcieGrupy.Any(Function(x) x.PocetKusov <> 0), korekciaNula.Good, 0),
                                         korekciaBalenia.Good)

                'súčty
                zaznam.Good += good
                total.Good += good
                ' Corrected boxes count as good, which decides below whether the group has NG
                ' pieces only.
                dobre += good

                'súčty pre kusy
                If balenie > 0 Then
                    ' Unknown quantities (-1) add boxes but no pieces; if GoodPcs is already
                    ' Nothing, adding to it keeps it Nothing, so an unknown total stays unknown.
                    zaznam.GoodPcs += good * balenie
                    total.GoodPcs += good * balenie
                End If
            Next

            'NG a LossTime
            If korekciaNula IsNot Nothing Then
                ' NG and loss-time corrections exist only on the sum row and go to the header;
                ' chybne includes them for the NG-only test.
                total.NG += korekciaNula.NG
                total.LossTime += korekciaNula.LossTime
                chybne += korekciaNula.NG
            End If

            'pokus o nájdenie balenia, iba ak bol zapísaný iba NG kus
            If dobre = 0 AndAlso chybne > 0 Then
                ' With no good box scanned or corrected but some NG, the current active packaging
                ' is looked up so the report can still show one; each such group opens its own
                ' unit of work.
                Dim aktualne As Integer? = VratAktualneBalenie(prvy.Pracovisko, grupa.Key.Item1, grupa.Key.Item3, planOid)

                If aktualne.HasValue Then
                    ' The shift is replaced by -1 with oddelenie, matching the step 4 grouping so
                    ' the packaging is found there.
                    Dim skuKlu As (Date, Guid, Guid, Integer) = (grupa.Key.Item1, pracoviskoOid, grupa.Key.Item3, If(oddelenie, -1, grupa.Key.Item4))

                    If Not skup.ContainsKey(skuKlu) Then skup.Add(skuKlu, New HashSet(Of Integer))

                    ' A HashSet keeps each packaging once when several scan groups map to one key.
                    skup.Item(skuKlu).Add(aktualne.Value)
                End If
            End If
        Next

        '4 - zostavenie výsledných riadkov
        Dim vysledok As New List(Of BjKrabiceRiadok)
        ' All rows are regrouped by report key; each group yields its packaging rows followed by
        ' its header.
        For Each skupina As IGrouping(Of (Date, Guid, Guid, Integer), BjKrabiceRiadok) In zoznam.GroupBy(Function(x) (x.Datum, If(oddelenie, x.StrojOid, x.PracoviskoOid), x.ProduktOid, If(oddelenie, -1, x.Smena)))
            Dim hlavicka As BjKrabiceRiadok = skupina.Single(Function(x) x.Typ = BjKrabiceTypRiadku.Vyrobok)
            ' Packaging rows without good boxes are dropped, so empty rows created for
            ' correction-only packagings disappear unless a correction gave them boxes.
            Dim zaznamy As List(Of BjKrabiceRiadok) = (From x In skupina Where x.Typ = BjKrabiceTypRiadku.Balenie AndAlso x.Good.GetValueOrDefault > 0).ToList

            'HLAVIČKA
            Dim model As String = If(hlavicka.MaRozpis, hlavicka.Model.Substring("TOTAL - ".Length), hlavicka.Model)
            ' Header counts are recomputed from the kept packaging rows; GoodPcs is Nothing if any
            ' of them has unknown pieces and 0 when none are kept.
            hlavicka.Good = zaznamy.Sum(Function(x) x.Good.GetValueOrDefault)
            hlavicka.GoodPcs = SucetKusov(zaznamy)
            ' From here every header counts as having a breakdown, so its PcsBox is cleared and
            ' its model always gets the TOTAL - prefix.
            hlavicka.MaRozpis = True

            hlavicka.PcsBox = Nothing
            ' Groups with neither good nor NG pieces are then skipped entirely.
            hlavicka.Model = If(hlavicka.MaRozpis, $"TOTAL - {model}", model)

            'ak sa nič nevyrobilo, riadky sa vynechajú
            If hlavicka.Good.GetValueOrDefault = 0 AndAlso hlavicka.NG.GetValueOrDefault = 0 Then Continue For

            'ak sú iba chybné kusy, doplnia sa riadky aktuálneho balenia
            If zaznamy.Count = 0 AndAlso hlavicka.NG.GetValueOrDefault > 0 Then
                Dim maSumare As HashSet(Of Integer) = Nothing

                ' Empty rows for the packagings found in step 3 are added in ascending order, so
                ' an NG-only group still shows which packaging was active.
                If skup.TryGetValue(skupina.Key, maSumare) Then
                    For Each balenie As Integer In maSumare.OrderBy(Function(x) x)
                        Dim zaznam As New BjKrabiceRiadok With {.Typ = BjKrabiceTypRiadku.Balenie, .Datum = hlavicka.Datum, .PracoviskoOid = hlavicka.PracoviskoOid, .StrojOid = hlavicka.StrojOid, .ProduktOid = hlavicka.ProduktOid,
                                                                      .PlanOid = hlavicka.PlanOid, .Smena = hlavicka.Smena, .Mch = hlavicka.Mch, .Shift = hlavicka.Shift, .Model = model, .Code = hlavicka.Code, .PcsBox = balenie, .Good = 0, .GoodPcs = 0}
                        zaznamy.Add(zaznam)
                    Next
                End If
            End If

            'zoradenie a priradenie riadkov
            For Each riadok As BjKrabiceRiadok In zaznamy.OrderBy(Function(x) x.PcsBox.GetValueOrDefault(-1))
                ' Packaging rows come in ascending box quantity with -1 first, and they always
                ' come before their header in the output.
                riadok.MaRozpis = True
                vysledok.Add(riadok)
            Next
            vysledok.Add(hlavicka)
        Next

        Return vysledok
    End Function

    ''' <summary>
    ''' Vráti riadky sumarizačného výpisu na základe načítaných skenov
    ''' </summary>
    Public Shared Function VratRiadky(skeny As IEnumerable(Of tBjScan), Optional oddelenie As Boolean = False, Optional zivyPrestoj As Boolean = False, Optional vsetkyBalenia As Boolean = False) As List(Of BjKrabiceRiadok)
        '1 - zoskupenie skenov podľa dňa, pracoviska (resp. stroja), produktu a zmeny
        Dim skupiny As New Dictionary(Of (Date, Guid, Guid, Integer), Skupina)

        ' Scans are grouped by workstation and sorted by time to link each scan to the one before
        ' it at the same workstation, across products and shifts; the first one gets Nothing. The
        ' scans themselves are modified.
        For Each skupina1 As IGrouping(Of tBjPracovisko, tBjScan) In skeny.Where(Function(x) x.Produkt IsNot Nothing).GroupBy(Function(x) x.Pracovisko)
            Dim zoradene As List(Of tBjScan) = skupina1.OrderBy(Function(x) x.Datum).ToList
            For index As Integer = 0 To zoradene.Count - 1
                Dim data As tBjScan = zoradene(index)
                data.Predchadzajuci = If(index > 0, zoradene(index - 1), Nothing)

                'priradenie typu a identifikátora
                Dim den As Date = data.Datum.AddHours(-6).Date
                ' Key: working day (shifted six hours), machine with oddelenie or workstation
                ' otherwise, product, and shift or -1 with oddelenie, so oddelenie merges all
                ' workstations and shifts of a machine per day and product.
                Dim kluc As (Date, Guid, Guid, Integer) = (den, If(oddelenie, data.Pracovisko.Stroj.Oid, data.Pracovisko.Oid), data.Produkt.Oid, If(oddelenie, -1, data.Smena))

                ' The header takes its display values from the first scan of the key; Shift shows
                ' the shift number plus one, or All, and counters start at 0 so the additions
                ' below work.
                If Not skupiny.ContainsKey(kluc) Then
                    'založenie novej skupiny
                    skupiny.Add(kluc, New Skupina With {.Hlavicka = New BjKrabiceRiadok With {.Typ = BjKrabiceTypRiadku.Vyrobok, .Datum = den, .PracoviskoOid = data.Pracovisko.Oid, .StrojOid = data.Pracovisko.Stroj.Oid,
                        .ProduktOid = data.Produkt.Oid, .Mch = data.Pracovisko.Stroj.Nazov, .Smena = data.Smena, .Shift = If(oddelenie, "All", (CInt(data.Smena) + 1).ToString), .Model = data.Produkt.Katalog.Nazov, .Code = data.Produkt.Katalog.Cislo, .Good = 0, .GoodPcs = 0, .NG = 0, .Uptime = 0, .LossTime = 0}})
                End If

                'zber základných údajov
                Dim total As Skupina = skupiny(kluc)
                Dim hlav As BjKrabiceRiadok = total.Hlavicka
                ' The plan of the last processed scan that has one is kept. Uptime then adds one
                ' shift (480 minutes), or a whole day (1440) with oddelenie, for each new
                ' workstation and shift pair; two workstations of one machine under oddelenie give
                ' 2880.
                If data.BoxPlan IsNot Nothing Then hlav.PlanOid = data.BoxPlan.Oid

                'pridanie uptime za každú zmenu pracoviska (v minútach)
                If total.CasoveSkupiny.Add((data.Pracovisko.Oid, data.Smena)) Then hlav.Uptime += If(oddelenie, 60 * 24, 60 * 8)

                'zber ostatných
                Select Case data.Typ
                    Case tBjScan.eTypScan.Dobry
                        ' Scans without a positive quantity are counted under -1.
                        Dim mnozstvo As Integer = If(data.BoxMnozstvo > 0, data.BoxMnozstvo, -1)

                        ' Balenia counts good boxes per quantity and later produces the packaging
                        ' rows.
                        If Not total.Balenia.ContainsKey(mnozstvo) Then total.Balenia.Add(mnozstvo, 0)
                        total.Balenia(mnozstvo) += 1
                        hlav.Good += 1

                        If mnozstvo > 0 Then
                            hlav.GoodPcs += mnozstvo
                        Else
                            ' One scan with unknown quantity makes the piece total unknown; later
                            ' additions to Nothing keep it Nothing.
                            hlav.GoodPcs = Nothing
                        End If
                    Case tBjScan.eTypScan.Chybny
                        hlav.NG += 1
                End Select

                total.Prestoj += data.PrestojMin

                'živý prestoj podľa aktuálneho času
                If zivyPrestoj AndAlso index = zoradene.Count - 1 AndAlso den = tBjScan.AktualnyPracovnyDen AndAlso data.Smena = data.AktualnaSmena Then
                    ' Live downtime applies only to a workstation's last scan on the current
                    ' working day and shift: time since that scan beyond PrestojLimit counts as
                    ' downtime, so with a limit of 10 minutes and 25 minutes elapsed, 15 minutes
                    ' are added.
                    Dim rozdiel As TimeSpan = Date.Now - data.Datum

                    If rozdiel > tBjScan.PrestojLimit Then
                        total.Prestoj += CDec((rozdiel - tBjScan.PrestojLimit).TotalMinutes)
                    End If
                End If
            Next
        Next

        '2 - vygenerovanie výstupných riadkov
        '2.1 - zostavenie hlavičiek
        Dim zoznam As New List(Of BjKrabiceRiadok)
        ' Headers are ordered by machine name, item code and shift text.
        For Each total As Skupina In (From x In skupiny.Values Order By x.Hlavicka.Mch, x.Hlavicka.Code, x.Hlavicka.Shift).ToList
            Dim hlav As BjKrabiceRiadok = total.Hlavicka
            ' A breakdown is needed when the group has more than one box quantity, with -1
            ' counting as one.
            hlav.MaRozpis = total.Balenia.Count > 1
            ' Convert.ToInt32 rounds the decimal minutes to the nearest integer, with halves going
            ' to the even value.
            hlav.LossTime = Convert.ToInt32(total.Prestoj)

            'pre jedno balenie sa vyplní množstvo pre jednoduchosť exportu
            If total.Balenia.Count = 1 AndAlso total.Balenia.Keys.First > 0 Then
                ' With a single known quantity the header shows it directly; several quantities
                ' leave it empty.
                hlav.PcsBox = total.Balenia.Keys.First
            End If

            'ak má rozpis, doplnia sa aj riadky balenia (poradie, aby boli za sebou)
            If hlav.MaRozpis OrElse vsetkyBalenia Then
                ' Packaging rows are added before their header, ascending with -1 first, where
                ' unknown quantity gives PcsBox and GoodPcs Nothing. They copy the model before
                ' the prefix is added below, so this order matters.
                For Each balenie As KeyValuePair(Of Integer, Integer) In total.Balenia.OrderBy(Function(x) x.Key)
                    zoznam.Add(New BjKrabiceRiadok With {.Typ = BjKrabiceTypRiadku.Balenie, .Datum = hlav.Datum, .PracoviskoOid = hlav.PracoviskoOid, .StrojOid = hlav.StrojOid, .ProduktOid = hlav.ProduktOid,
                                                         .PlanOid = hlav.PlanOid, .Smena = hlav.Smena, .Mch = hlav.Mch, .Shift = hlav.Shift, .Model = hlav.Model, .Code = hlav.Code,
                                                         .PcsBox = If(balenie.Key <= 0, Nothing, CType(balenie.Key, Integer?)), .Good = balenie.Value, .GoodPcs = If(balenie.Key <= 0, Nothing, CType(balenie.Value * balenie.Key, Integer?)), .MaRozpis = hlav.MaRozpis})
                Next
            End If

            ' Headers with a breakdown lose PcsBox and get the TOTAL - prefix, which
            ' VratRiadkySKorekciami strips again when MaRozpis is set.
            If hlav.MaRozpis Then
                hlav.PcsBox = Nothing
                hlav.Model = $"TOTAL - {hlav.Model}"
            End If

            zoznam.Add(hlav)
        Next

        Return zoznam
    End Function

    ''' <summary>
    ''' Pomocná štruktúra pre skupinu riadkov
    ''' </summary>
    Private Class Skupina
        ''' <summary>
        ''' Hlavicka is the group's header; Balenia maps box quantity (-1 unknown) to good box
        ''' count; Prestoj is downtime in minutes; CasoveSkupiny holds the workstation and shift
        ''' pairs already counted into uptime.
        ''' </summary>
        Public Hlavicka As BjKrabiceRiadok
        Public Balenia As New Dictionary(Of Integer, Integer)
        Public Prestoj As Decimal
        Public CasoveSkupiny As New HashSet(Of (Guid, eTypZmeny))
    End Class

    ''' <summary>
    ''' Nájde plán výroby na základe vstupných parametrov
    ''' </summary>
    Private Shared Function NajdiPlan(pracovisko As tBjPracovisko, den As Date, produkt As Guid) As tBjPlanVyroby
        ' Plans dated within the working day, from den up to but not including the next day, for
        ' the product and for the workstation's department and machine; the query runs in the
        ' workstation's unit of work.
        Dim zac As Date = den
        Dim kon As Date = zac.AddDays(1)
        Dim oddelenieOid As Guid = pracovisko.Oddelenie.Oid
        Dim strojOid As Guid = pracovisko.Stroj.Oid
        Dim plany As List(Of tBjPlanVyroby) = (From x In New XPQuery(Of tBjPlanVyroby)(pracovisko.Uow) Where x.Datum >= zac AndAlso x.Datum < kon AndAlso x.Vyrobok.Oid = produkt AndAlso x.Oddelenie.Oid = oddelenieOid AndAlso x.Stroj.Oid = strojOid).ToList

        ' Several matches are treated like none: only exactly one plan is returned.
        Return If(plany.Count = 1, plany(0), Nothing)
    End Function

    ''' <summary>
    ''' Vygeneruje sumárny rozpis pre pracovisko za pracovný deň
    ''' </summary>
    Public Shared Sub GenerujSumare(pracovisko As tBjPracovisko, den As Date)
        ' Everything is read and changed in the workstation's unit of work and committed at the
        ' end, so other pending changes in that unit of work are committed too.
        Dim uow As UnitOfWorkEcoSun = pracovisko.Uow
        ' One workstation and no oddelenie, so rows group by shift and product; vsetkyBalenia True
        ' gives a packaging row even for a single quantity.
        Dim zoznam As List(Of BjKrabiceRiadok) = BjKrabiceSkenovanie.VratRiadky(tBjScan.VratSkenyZaPracovnyDenPracovisko(den, pracovisko), False, False, True)
        Dim zac As Date = den.Date
        Dim kon As Date = zac.AddDays(1)
        ' The day's stored rows are loaded once; new rows are appended to this list so later
        ' searches find them.
        Dim zoznamSumar As List(Of tBjScanSumarny) = (From x In New XPQuery(Of tBjScanSumarny)(uow) Where x.Datum >= zac AndAlso x.Datum < kon AndAlso x.Pracovisko.Oid = pracovisko.Oid).ToList

        'vynulovanie zobrazenia
        For Each s As tBjScanSumarny In zoznamSumar
            ' Every row is first hidden and deactivated; rows not matched by today's scans stay
            ' inactive, and PrepocitajKorekcie ignores inactive rows.
            s.BoxZobrazit = False
            s.BoxAktivny = False
        Next

        'spracovanie skupín podľa zmeny a produktu
        For Each total As IGrouping(Of (eTypZmeny, Guid), BjKrabiceRiadok) In zoznam.GroupBy(Function(x) (x.Smena, x.ProduktOid))
            ' Each shift and product has one header; its sum row is the stored row with
            ' BoxPocetKusov 0, created when missing.
            Dim hlavicka As BjKrabiceRiadok = total.Single(Function(x) x.Typ = BjKrabiceTypRiadku.Vyrobok)

            'súčtový riadok
            Dim skup As tBjScanSumarny = (From x As tBjScanSumarny In zoznamSumar Where x.Smena = total.Key.Item1 AndAlso
                x.ProduktOid = total.Key.Item2 AndAlso x.BoxPocetKusov = 0).FirstOrDefault
            'založenie riadku ak neexistuje
            If skup Is Nothing Then
                skup = New tBjScanSumarny(uow) With {.Oid = Guid.NewGuid, .Datum = zac, .Smena = total.Key.Item1, .ProduktOid = total.Key.Item2, .Pracovisko = pracovisko}
                zoznamSumar.Add(skup)
            End If

            ' The plan comes from the scans' BoxPlan if known, else from the single plan of the
            ' day.
            Dim plan As tBjPlanVyroby = If(hlavicka.PlanOid <> Guid.Empty, uow.FindObjectByOid(Of tBjPlanVyroby)(hlavicka.PlanOid, False), NajdiPlan(pracovisko, zac, skup.ProduktOid))
            Dim balenia As List(Of BjKrabiceRiadok) = (From x In total Where x.Typ = BjKrabiceTypRiadku.Balenie).ToList

            'doplnenie balení zo sumárov, ktoré majú iba korekciu
            If plan IsNot Nothing Then
                ' Packagings that exist only through a correction (no scanned good, positive
                ' corrected total, same plan) are kept so their correction is not lost.
                For Each skupBal As tBjScanSumarny In (From x As tBjScanSumarny In zoznamSumar Where x.Smena = total.Key.Item1 AndAlso
                    x.ProduktOid = total.Key.Item2 AndAlso x.BoxPocetKusov > 0 AndAlso x.Good = 0 AndAlso x.GoodCelkom > 0 AndAlso x.BoxPlanOid = plan.Oid)
                    'ak balenie chýba, pridá sa
                    If Not balenia.Any(Function(x) x.PcsBox.GetValueOrDefault(-1) = skupBal.BoxPocetKusov) Then _
                        balenia.Add(New BjKrabiceRiadok With {.Typ = BjKrabiceTypRiadku.Balenie, .PcsBox = skupBal.BoxPocetKusov, .Good = 0, .GoodPcs = 0})
                Next
            End If

            'aktívne balenie pri chybných kusoch
            Dim nvalue As Integer? = Nothing

            ' Looks up the active packaging only when no packaging has good boxes (scanned Good
            ' plus the stored GoodCelkom − Good of the matching row) while NG (scanned plus the
            ' sum row's NG correction) is positive, so NG-only groups still get a packaging row.
            If Not balenia.Any(Function(x) x.Good.GetValueOrDefault + zoznamSumar.Where(Function(y) y.Smena = total.Key.Item1 AndAlso y.ProduktOid = total.Key.Item2 AndAlso
                                   y.BoxPocetKusov = x.PcsBox.GetValueOrDefault(-1)).Select(Function(y) y.GoodCelkom - y.Good).FirstOrDefault > 0) AndAlso
               hlavicka.NG.GetValueOrDefault + skup.NGCelkom - skup.NG > 0 AndAlso plan IsNot Nothing Then
                'vloženie nového balenia / nájdenie existujúceho
                nvalue = VratAktualneBalenie(pracovisko, zac, skup.ProduktOid, plan.Oid)

                ' The active packaging is added only if it is not already present.
                If nvalue.HasValue AndAlso Not balenia.Any(Function(x) x.PcsBox.GetValueOrDefault(-1) = nvalue.Value) Then
                    balenia.Add(New BjKrabiceRiadok With {.Typ = BjKrabiceTypRiadku.Balenie, .PcsBox = nvalue, .Good = 0, .GoodPcs = 0})
                End If
            End If

            'update riadkov balení
            Dim skupinyBalenie As New List(Of tBjScanSumarny)
            For Each data As BjKrabiceRiadok In balenia
                ' -1 stands for unknown quantity and matches the stored row with BoxPocetKusov -1.
                Dim pcs As Integer = data.PcsBox.GetValueOrDefault(-1)
                ' An existing row keeps its delta GoodCelkom − Good. A new row takes the sum row's
                ' GoodKorekcia only when it has good boxes, the header has no breakdown, a
                ' correction was entered and no packaging rows exist yet, so the correction moves
                ' to the first packaging row.
                Dim zaznam As tBjScanSumarny = (From x As tBjScanSumarny In zoznamSumar Where x.Smena = total.Key.Item1 AndAlso
                        x.ProduktOid = total.Key.Item2 AndAlso x.BoxPocetKusov = pcs).FirstOrDefault

                'korekcia - pre nový riadok sa prenesie korekcia zo súčtového riadku, ak nemá rozpis
                Dim goodKorekcia As Integer = If(zaznam Is Nothing,
                                                 If(data.Good.GetValueOrDefault > 0 AndAlso Not hlavicka.MaRozpis AndAlso skup.GoodKorekciaZadana AndAlso
                                                    Not zoznamSumar.Any(Function(x) x.Smena = total.Key.Item1 AndAlso x.ProduktOid = total.Key.Item2 AndAlso x.BoxPocetKusov <> 0), skup.GoodKorekcia, 0),
                                                 zaznam.GoodCelkom - zaznam.Good)

                'vloženie riadku ak v DB neexistuje BALENIE
                If zaznam Is Nothing Then
                    zaznam = New tBjScanSumarny(uow) With {.Oid = Guid.NewGuid, .Datum = zac, .Smena = total.Key.Item1, .ProduktOid = total.Key.Item2, .Pracovisko = pracovisko,
                                                           .BoxPocetKusov = pcs}
                    zoznamSumar.Add(zaznam)
                End If

                'update množstva GOOD
                zaznam.Good = data.Good.Value
                ' The scanned count is replaced and the correction kept: a row with Good 10 and
                ' GoodCelkom 12 that now has 15 scanned boxes ends at 17.
                zaznam.GoodCelkom = zaznam.Good + goodKorekcia

                'zobrazenie aktívneho balenia
                If nvalue.HasValue AndAlso pcs = nvalue.Value Then
                    ' The active packaging found for an NG-only group is unhidden so it appears in
                    ' the breakdown.
                    zaznam.BoxSkryty = False
                End If

                'vloženie množstva a zobrazenia
                zaznam.BoxPocetNaZobrazenie = data.PcsBox
                ' Pieces are known only for positive quantities.
                zaznam.BoxDobreKusy = If(pcs <= 0, Nothing, CType(zaznam.GoodCelkom * pcs, Integer?))
                ' BoxZobrazit follows the breakdown flag here; PrepocitajKorekcie recomputes it
                ' below.
                zaznam.BoxZobrazit = hlavicka.MaRozpis
                zaznam.BoxAktivny = True

                skupinyBalenie.Add(zaznam)
            Next

            'aktualizácia súčtového riadku
            Dim noveNG As Integer = skup.NGCelkom - skup.NG
            ' NG and loss-time deltas are read before the scanned values are overwritten, so they
            ' survive: NG 4, NGCelkom 6 and now 5 scanned NG give NGCelkom 7.
            Dim noveLossTime As Integer = skup.LossTimeCelkom - skup.LossTime

            skup.NGCelkom = hlavicka.NG.Value + noveNG
            skup.LossTimeCelkom = hlavicka.LossTime.Value + noveLossTime
            skup.Good = hlavicka.Good.Value
            ' The sum row's corrected total is the total of its packaging rows from this run;
            ' PrepocitajKorekcie recomputes it over all active rows anyway.
            skup.GoodCelkom = skupinyBalenie.Sum(Function(x) x.GoodCelkom)
            skup.NG = hlavicka.NG.Value
            skup.LossTime = hlavicka.LossTime.Value
            ' Pieces are unknown if any packaging row has unknown pieces.
            skup.BoxDobreKusy = If(skupinyBalenie.Any(Function(x) x.BoxDobreKusy Is Nothing), Nothing, CType(skupinyBalenie.Sum(Function(x) x.BoxDobreKusy.GetValueOrDefault), Integer?))
            ' The sum row is marked as having a breakdown, shown and active, and it gets the same
            ' plan as its packaging rows.
            skup.BoxMaRozpis = True
            skup.BoxPocetNaZobrazenie = Nothing
            skup.BoxZobrazit = True
            skup.BoxAktivny = True
            skup.BoxPlan = plan

            For Each zaznam As tBjScanSumarny In skupinyBalenie
                zaznam.BoxPlan = plan
            Next
        Next

        ' Derived totals and visibility are recomputed for all active rows before the single
        ' commit.
        PrepocitajKorekcie(zoznamSumar)

        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Priradí staršie skeny k plánovanému výrobku
    ''' </summary>
    Public Shared Sub PriradStarsieSkeny(skeny As List(Of tBjScan), plan As tBjPlanVyroby, balenie As tMjPV)
        'overenie rovnosti materiálov
        If balenie Is Nothing OrElse balenie.Katalog IsNot plan.Vyrobok.Katalog Then
            ' Assignment requires a packaging of the plan's product and scans that are all good,
            ' have no quantity yet and belong to that product.
            Throw New InvalidOperationException("Balenie nepatrí vybranému výrobku.")
        ElseIf skeny.Any(Function(x) (x.BoxMnozstvo > 0 OrElse x.Typ <> tBjScan.eTypScan.Dobry) OrElse x.Produkt.Oid <> plan.Vyrobok.Oid) Then
            Throw New InvalidOperationException("Skeny už majú množstvo alebo patria inému výrobku.")
        End If

        'hodnota balenia
        Dim nvalue As Integer = TorteVanVypocet.Balenie(balenie)

        'skupiny
        For Each skupina As IGrouping(Of (tBjPracovisko, Date, eTypZmeny), tBjScan) In skeny.GroupBy(Function(x) (x.Pracovisko, x.Datum.AddHours(-6).Date, x.Smena))
            'výpočet množstva
            Dim pracovisko As tBjPracovisko = skupina.Key.Item1
            ' Scans are handled per workstation, working day (shifted six hours) and shift, the
            ' same units that summary rows are stored in.
            Dim zac As Date = skupina.Key.Item2
            Dim kon As Date = zac.AddDays(1)
            Dim smena As eTypZmeny = skupina.Key.Item3
            Dim produktOid As Guid = plan.Vyrobok.Oid
            Dim zoznamSumar As List(Of tBjScanSumarny) = (From x In New XPQuery(Of tBjScanSumarny)(plan.Uow) Where x.Pracovisko.Oid = pracovisko.Oid AndAlso x.Datum >= zac AndAlso x.Datum < kon AndAlso x.Smena = smena AndAlso x.ProduktOid = produktOid).ToList
            ' balNg is the row for unknown quantity (-1), balZac the sum row (0).
            Dim balNg As tBjScanSumarny = zoznamSumar.FirstOrDefault(Function(x) x.BoxPocetKusov = -1)
            Dim balZac As tBjScanSumarny = zoznamSumar.FirstOrDefault(Function(x) x.BoxPocetKusov = 0)
            ' The good correction to move is the -1 row's GoodKorekcia if that row exists,
            ' otherwise the sum row's when no packaging rows exist, otherwise 0.
            Dim korekcieC As Integer = If(balNg Is Nothing, If(zoznamSumar.Any(Function(x) x.BoxPocetKusov <> 0) OrElse balZac Is Nothing, 0, balZac.GoodKorekcia), balNg.GoodKorekcia)

            ' Without a -1 row and without such a correction no summary row is touched; the scans
            ' still get their quantity below.
            If balNg IsNot Nothing OrElse korekcieC <> 0 Then
                'hľadanie či existuje záznam
                Dim zaznam As tBjScanSumarny = zoznamSumar.FirstOrDefault(Function(x) x.BoxPocetKusov = nvalue)

                'vytvorenie záznamu
                If zaznam Is Nothing Then
                    ' The row is created in plan.Uow and nothing is committed here.
                    zaznam = New tBjScanSumarny(plan.Uow) With {.Oid = Guid.NewGuid, .Datum = zac, .Smena = smena, .Pracovisko = pracovisko, .ProduktOid = produktOid,
                                                    .BoxPocetKusov = nvalue, .BoxPlan = plan}
                End If

                ' The row's own correction is kept while scans are added: Good 5, GoodCelkom 6, 3
                ' scans and a moved correction of 2 give Good 8 and GoodCelkom 11.
                Dim korekcieI As Integer = zaznam.GoodCelkom - zaznam.Good

                'korekcia
                zaznam.Good += skupina.Count
                zaznam.GoodCelkom = zaznam.Good + korekcieI + korekcieC
                If balNg IsNot Nothing Then
                    ' The -1 row's boxes now belong to the assigned packaging, so it is zeroed,
                    ' deactivated and hidden.
                    balNg.Good = 0
                    balNg.GoodCelkom = 0
                    balNg.BoxAktivny = False
                    balNg.BoxZobrazit = False
                End If
            End If
        Next

        'zosúladenie množstva skenu s produktom a pridelenie
        For Each sken As tBjScan In skeny
            ' Each scan then gets the plan, the packaging and the computed quantity, so VratRiadky
            ' no longer counts it under -1.
            If Not (sken.BoxMnozstvo <= 0 AndAlso sken.Typ = tBjScan.eTypScan.Dobry) OrElse sken.Produkt.Oid <> plan.Vyrobok.Oid Then
                Throw New InvalidOperationException("Starší sken nezodpovedá zvolenému výrobku alebo už má množstvo.")
            End If

            'zápis hodnôt
            sken.BoxPlan = plan
            sken.BoxBalenie = balenie
            sken.BoxMnozstvo = nvalue
        Next
    End Sub

    ''' <summary>
    ''' Vráti riadok balenia sumáru; pre súčtový riadok ho odvodí zo zobrazeného počtu kusov
    ''' </summary>
    Public Shared Function VratBalenieSumaru(riadok As tBjScanSumarny, riadky As IEnumerable(Of tBjScanSumarny)) As tBjScanSumarny
        If riadok Is Nothing Then
            Throw New InvalidOperationException("Nie je vybraný riadok balenia.")
        End If

        ' For a sum row (BoxPocetKusov 0) the quantity comes from BoxPocetNaZobrazenie, the
        ' packaging shown on it; otherwise from the row itself. Zero, unknown (-1) or missing
        ' quantities throw.
        Dim zadanePcs As Integer = If(riadok.BoxPocetKusov = 0, riadok.BoxPocetNaZobrazenie.GetValueOrDefault, riadok.BoxPocetKusov)

        If zadanePcs <= 0 Then
            Throw New InvalidOperationException("Nie je možné jednoznačne určiť balenie.")
        End If

        ' Single throws unless exactly one active row of the same day, workstation, shift, product
        ' and quantity exists.
        Return riadky.Single(Function(x) x.BoxAktivny AndAlso x.Datum.Date = riadok.Datum.Date AndAlso x.Pracovisko.Oid = riadok.Pracovisko.Oid AndAlso
            x.Smena = riadok.Smena AndAlso x.ProduktOid = riadok.ProduktOid AndAlso x.BoxPocetKusov = zadanePcs)
    End Function

    ''' <summary>
    ''' Skryje alebo zobrazí nulové balenie v riadkoch sumáru
    ''' </summary>
    Public Shared Sub NastavNuloveBalenie(riadok As tBjScanSumarny, riadky As IEnumerable(Of tBjScanSumarny), skryt As Boolean)
        'zistí sa záznam s daným balením
        Dim data As List(Of tBjScanSumarny) = riadky.ToList
        ' The list is materialised once so the same objects are searched, changed and recomputed.
        Dim riadokBalenia As tBjScanSumarny = VratBalenieSumaru(riadok, data)

        ' Only a packaging row with a corrected total of 0 may be hidden or shown.
        If riadokBalenia.GoodCelkom <> 0 Then
            Throw New InvalidOperationException("Odstrániť zo zoznamu možno iba nulové balenie.")
        End If

        Dim odstranene As List(Of tBjScanSumarny) = (From x In data Where x.BoxAktivny AndAlso x.Datum.Date = riadokBalenia.Datum.Date AndAlso x.Pracovisko.Oid = riadokBalenia.Pracovisko.Oid AndAlso
            x.Smena = riadokBalenia.Smena AndAlso x.ProduktOid = riadokBalenia.ProduktOid).ToList

        riadokBalenia.BoxSkryty = skryt

        ' When no packaging row of the group has good boxes, the sum row's NGCelkom is reset to 0
        ' so that PrepocitajKorekcie may hide the sum row; Single throws if the group has no
        ' active sum row or more than one.
        If Not odstranene.Any(Function(x) x.BoxPocetKusov <> 0 AndAlso x.GoodCelkom > 0) Then
            odstranene.Single(Function(x) x.BoxPocetKusov = 0).NGCelkom = 0
        End If

        PrepocitajKorekcie(data)
    End Sub

    ''' <summary>
    ''' Prepočíta súčty a zobrazenie v liste sumárnych balení
    ''' </summary> 
    Public Shared Sub PrepocitajKorekcie(riadky As IEnumerable(Of tBjScanSumarny))
        'skupiny aktívnych riadkov podľa dňa, pracoviska, zmeny a produktu
        For Each skupina As IGrouping(Of (Date, Guid, eTypZmeny, Guid), tBjScanSumarny) In riadky.Where(Function(x) x.BoxAktivny).GroupBy(Function(x) (x.Datum, x.Pracovisko.Oid, x.Smena, x.ProduktOid))
            ' Only active rows count; groups are keyed by the stored Datum, workstation, shift and
            ' product. Groups without a sum row are skipped, and SingleOrDefault throws if a group
            ' has two.
            Dim balenieNula As tBjScanSumarny = skupina.SingleOrDefault(Function(x) x.BoxPocetKusov = 0)

            If balenieNula Is Nothing Then Continue For

            'riadky jednotlivých balení
            Dim detailneRiadky As List(Of tBjScanSumarny) = (From x In skupina Where x.BoxPocetKusov <> 0).ToList
            Dim balenie As tBjScanSumarny

            ' BoxDobreKusy is 0 for an empty row, Nothing for unknown quantity and otherwise boxes
            ' times quantity (5 boxes of 12 give 60). A row with goods is always unhidden, and a
            ' row shows only when the sum row has a breakdown and the row is not hidden.
            For Each balenie In detailneRiadky
                'prepočty dobrých kusov
                balenie.BoxDobreKusy = If(balenie.GoodCelkom <> 0, If(balenie.BoxPocetKusov <= 0, Nothing, CType(balenie.GoodCelkom * balenie.BoxPocetKusov, Integer?)), 0)

                'ak existuje aj množstvo, automaticky sa zobrazí
                If balenie.GoodCelkom > 0 Then balenie.BoxSkryty = False

                'zobrazovanie v rozpisoch
                balenie.BoxZobrazit = balenieNula.BoxMaRozpis AndAlso Not balenie.BoxSkryty
            Next

            'nulové balenie
            balenieNula.GoodCelkom = detailneRiadky.Sum(Function(x) x.GoodCelkom)
            ' The sum row totals its detail rows; its pieces are unknown if any detail row's
            ' pieces are.
            balenieNula.BoxDobreKusy = If(detailneRiadky.Any(Function(x) x.BoxDobreKusy Is Nothing), Nothing, CType(detailneRiadky.Sum(Function(x) x.BoxDobreKusy.GetValueOrDefault), Integer?))
            ' The sum row shows when it has no detail rows, at least one visible detail row, or NG
            ' pieces.
            balenieNula.BoxZobrazit = detailneRiadky.Count = 0 OrElse detailneRiadky.Any(Function(x) Not x.BoxSkryty) OrElse balenieNula.NGCelkom > 0
        Next
    End Sub
End Class
