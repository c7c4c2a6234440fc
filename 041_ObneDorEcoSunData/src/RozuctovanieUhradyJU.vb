Option Strict On
Option Explicit On

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Holds only shared members; the private constructor below prevents instances.
''' </summary>
Public NotInheritable Class RozuctovanieUhradyJU

   Private Sub New()
   End Sub

   ''' <summary>
   ''' True when any of three sources selects the new split: the row's own version, the balance flag
   ''' that Zapis sets after its first new-method write, or the yearly settings read from the row's
   ''' application data. The saldo argument may be Nothing, in which case only the row and the
   ''' settings decide.
   ''' </summary>
   Public Shared Function PouzitNovy(ByVal riadok As tPenaznyDennik, ByVal saldo As tSaldo) As Boolean

      Return (riadok.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy) OrElse
             (saldo IsNot Nothing AndAlso saldo.NovyRozpisUhradJU) OrElse
             (riadok.AplikaciaDataEcoSun.Nastavenia(riadok.AplikaciaDataEcoSun).VypocetRozuctovaniaUhradJU = eJuVypocetRozuctovaniaUhrad.Novy)

   End Function

   ''' <summary>
   ''' Every refusal in this class is built here, so callers and ValidujRiadok only need to catch
   ''' ExceptionValidaciaCommit, and every message carries the same prefix.
   ''' </summary>
   Private Shared Function Chyba(ByVal text As String) As ExceptionValidaciaCommit

      Return New ExceptionValidaciaCommit("Rozúčtovanie úhrady JÚ: " & text)

   End Function

   ''' <summary>
   ''' Compares two component lists position by position on key, group, amount, VAT flag, level,
   ''' rate id and movement id, but not on the note. Order matters: the same components in another
   ''' order count as different, which is why ZlozkyPredpisu returns them sorted by key. Lists of
   ''' different length are unequal without any element being read.
   ''' </summary>
   Private Shared Function RovnakyZdroj(ByVal a As IList(Of Zlozka), ByVal b As IList(Of Zlozka)) As Boolean

      Return a.Count = b.Count AndAlso
             a.Select(Function(z, i) z.Kluc = b(i).Kluc AndAlso
                         z.Skupina = b(i).Skupina AndAlso
                         z.Suma = b(i).Suma AndAlso
                         z.DPH = b(i).DPH AndAlso
                         z.Hladina = b(i).Hladina AndAlso
                         z.SadzbaOid = b(i).SadzbaOid AndAlso
                         z.PohybOid = b(i).PohybOid).
                    All(Function(rovnake) rovnake)

   End Function

   ''' <summary>
   ''' Full value equality of two snapshots, with the arrays compared element by element. ZapisCore
   ''' uses it to skip rewriting a row whose recomputed snapshot matches the one it already stores.
   ''' </summary>
   Private Shared Function RovnakaSnimka(ByVal a As Snimka, ByVal b As Snimka) As Boolean

      Return a.Verzia = b.Verzia AndAlso
             a.SaldoOid = b.SaldoOid AndAlso
             a.UhradaOid = b.UhradaOid AndAlso
             a.Predpis = b.Predpis AndAlso
             a.Datum = b.Datum AndAlso
             a.Poradie = b.Poradie AndAlso
             a.Uhrada = b.Uhrada AndAlso
             a.Preplatok = b.Preplatok AndAlso
             a.Prijem = b.Prijem AndAlso
             a.PevnaHistoria = b.PevnaHistoria AndAlso
             a.Sumy.SequenceEqual(b.Sumy) AndAlso
             a.ZakladHistorie.SequenceEqual(b.ZakladHistorie) AndAlso
             RovnakyZdroj(a.Zlozky, b.Zlozky)

   End Function

   Public Shared Function NacitajSnimku(ByVal riadok As tPenaznyDennik) As Snimka

      ' A row marked for the new method must carry its stored split; an empty value is refused
      ' rather than treated as a zero split.
      If String.IsNullOrEmpty(riadok.RozpisUhradyJU) Then Throw Chyba("chýba uložený rozpis úhrady.")

      Dim snimka = JsonConvert.DeserializeObject(Of Snimka)(riadok.RozpisUhradyJU)
      ' Every loop that reads Sumy(i) or ZakladHistorie(i) assumes index i names the same
      ' component as Zlozky(i), so both arrays must match the component count and the format
      ' version must be 1.
      If snimka Is Nothing OrElse
         snimka.Verzia <> 1 OrElse
         snimka.Zlozky Is Nothing OrElse
         snimka.Sumy Is Nothing OrElse
         snimka.ZakladHistorie Is Nothing OrElse
         snimka.Sumy.Length <> snimka.Zlozky.Count OrElse
         snimka.ZakladHistorie.Length <> snimka.Zlozky.Count Then
         Throw Chyba("uložený rozpis má neplatný formát.")
      End If

      Return snimka

   End Function

   ''' <summary>
   ''' The message is recorded by Zapis only after rows began to be rewritten, so the unit of work
   ''' may hold a half-applied split; it can only be discarded and reloaded.
   ''' </summary>
   Public Shared Sub OverStavZapisu(ByVal uow As UnitOfWorkEcoSun)

      If Not String.IsNullOrEmpty(uow.ChybaZapisuRozuctovaniaJU) Then _
         Throw Chyba("zápis bol prerušený počas zmeny rozpisu. Zahoďte rozpracované zmeny a načítajte doklad znova. " & uow.ChybaZapisuRozuctovaniaJU)

   End Sub

   ''' <summary>
   ''' Runs ZapisCore and keeps the outcome on the payment: the message is cleared on success and
   ''' stored on failure, and PripravCommit refuses the commit while any payment keeps one.
   ''' </summary>
   Public Shared Sub Zapis(ByVal riadok As tPenaznyDennik, ByVal uhrada As tSaldoPol, ByVal saldo As tSaldo)

      ' ZapisCore sets this to True only once it starts applying plans, so a refusal during checks
      ' or calculation marks only the payment and leaves the unit of work usable.
      Dim zacalZapis = False
      Try
         ' A row is checked here only when given; a missing row is refused inside ZapisCore, so
         ' the catch below still records the message on the payment.
         If riadok IsNot Nothing Then OverStavZapisu(riadok.Uow)
         ZapisCore(riadok, uhrada, saldo, zacalZapis)
         uhrada.ChybaRozuctovaniaJU = Nothing
      Catch ex As Exception
         If uhrada IsNot Nothing Then uhrada.ChybaRozuctovaniaJU = ex.Message
         ' Once rows were partly rewritten, the failure is also stored on the unit of work so that
         ' OverStavZapisu blocks every later write and the commit.
         If zacalZapis AndAlso riadok IsNot Nothing Then riadok.Uow.ChybaZapisuRozuctovaniaJU = ex.Message
         ' ArgumentException from the calculation is rethrown as the class's validation exception
         ' with the same message; any other exception is rethrown unchanged.
         If TypeOf ex Is ArgumentException Then Throw Chyba(ex.Message)
         Throw
      End Try

   End Sub

   ''' <summary>
   ''' Checks the payment, computes the splits of every payment that may still change, and writes
   ''' them; zacalZapis tells the caller when writing started.
   ''' </summary>
   Private Shared Sub ZapisCore(ByVal riadok As tPenaznyDennik, ByVal uhrada As tSaldoPol, ByVal saldo As tSaldo, ByRef zacalZapis As Boolean)

      ' The payment, balance and row must all be present, and the row must belong to a journal
      ' document that has an agenda.
      If riadok Is Nothing OrElse uhrada Is Nothing OrElse saldo Is Nothing OrElse
         riadok.DennikDoklad?.AgendaDennik Is Nothing Then Throw Chyba("chýba úhrada, saldo alebo agenda PD.")
      ' All objects must share one unit of work, so that the rewritten rows, payments and balance
      ' are committed together.
      If riadok.Uow IsNot uhrada.Uow OrElse riadok.Uow IsNot saldo.Uow Then _
         Throw Chyba("úhrada a riadok PD musia patriť do spoločnej účtovnej transakcie.")
      ' Only domestic payments without an exchange-rate difference are split; foreign-currency
      ' agendas, balances and payments are refused.
      If riadok.DennikDoklad.AgendaDennik.Devizova OrElse saldo.CudziaMena OrElse uhrada.CudziaMena OrElse
         uhrada.KurzovyRozdiel Then Throw Chyba("nový výpočet zatiaľ podporuje iba tuzemské úhrady bez kurzového rozdielu.")
      ' A currency object, where set, must be EUR on both the balance and the journal document; a
      ' missing currency object is not refused.
      If (saldo.Mena IsNot Nothing AndAlso saldo.Mena.KodMeny <> "EUR") OrElse
         (riadok.DennikDoklad.Mena IsNot Nothing AndAlso riadok.DennikDoklad.Mena.KodMeny <> "EUR") Then
         Throw Chyba("nový výpočet zatiaľ podporuje iba menu EUR.")
      End If

      Dim mesiac As Integer
      ' TryObdobieZDatumu must map the payment date to a period of the current accounting year;
      ' the month found is not used here. A zero amount is refused as well.
      If uhrada.Uhrada = 0 OrElse Not riadok.AplikaciaDataEcoSun.ROT.AppRok.TryObdobieZDatumu(uhrada.Datum, mesiac) Then _
         Throw Chyba("zadajte nenulovú úhradu a dátum v aktuálnom účtovnom roku.")
      ' Only a positive amount owed on issued or received invoices is handled; credit notes,
      ' special VAT regimes and payments made from advances are refused.
      If saldo.Predpis <= 0 OrElse
         Not (saldo.Agenda = eSaldoAgenda.FaktúryVystavené OrElse saldo.Agenda = eSaldoAgenda.FaktúryPrijaté) OrElse
         saldo.Dph68D OrElse saldo.JCD OrElse
         uhrada.zPreddavku OrElse uhrada.zPredfaktury Then _
         Throw Chyba("dobropis, nulový predpis alebo osobitný daňový režim vyžaduje samostatné účtovné spracovanie.")
      ' Only bank and cash journal agendas are accepted.
      If riadok.DennikDoklad.AgendaDennik.Kod <> eJUagenda.Banka AndAlso
         riadok.DennikDoklad.AgendaDennik.Kod <> eJUagenda.Pokladna Then Throw Chyba("nový výpočet je určený pre bankovú alebo pokladničnú úhradu, nie pre zápočet.")
      ' Payments marked as offset or settlement (ZAP, ZKR) are refused even inside a bank or cash
      ' agenda.
      If uhrada.FormaUhrady = eFormaUhrady.ZAP OrElse
         uhrada.FormaUhrady = eFormaUhrady.ZKR Then Throw Chyba("zápočet alebo vyrovnanie vyžaduje samostatné účtovné spracovanie.")

      ' Settings are read once and passed on, so component building and plan preparation use the
      ' same values.
      Dim nastavenia = riadok.AplikaciaDataEcoSun.Nastavenia(riadok.AplikaciaDataEcoSun)
      Dim zlozky = ZlozkyPredpisu(saldo, nastavenia)
      RozpocetUhradyJU.OverZlozky(zlozky.Cast(Of RozpocetUhradyJU.Zlozka)().ToList())
      ' The components must add up exactly to the amount owed. Predpis is positive here, so
      ' Math.Abs leaves it unchanged.
      If zlozky.Sum(Function(z) z.Suma) <> Math.Abs(saldo.Predpis) Then _
         Throw Chyba("rozpis faktúry nesúhlasí s predpisom norritec. Skontrolujte zálohy, menu a zaokrúhlenie dokladu.")
      ' New objects get their ids now because the ids are written into snapshots and payment
      ' links, and the payment id is the final tie-breaker in the ordering below.
      If uhrada.Oid = Guid.Empty Then uhrada.Oid = Guid.NewGuid()
      If riadok.Oid = Guid.Empty Then riadok.Oid = Guid.NewGuid()

      Dim udalosti As New List(Of Udalost)
      ' Collects earlier payments on the same balance, leaving out the amount-owed line, deleted
      ' lines and the payment being written.
      For Each p In saldo.Polozky.Cast(Of tSaldoPol)().
                                  Where(Function(u) u.Typ <> eSaldoPolTyp.Predpis AndAlso
                                                    Not u.IsDeleted AndAlso
                                                    u IsNot uhrada)
         ' Zero payments carry no split and are left out.
         If p.Uhrada = 0 Then Continue For
         udalosti.Add(NacitajUdalost(p, riadok.Uow, zlozky))
      Next

      ' The new payment keeps a positive sequence it already has; otherwise it gets one more than
      ' the highest sequence among earlier events. Example: events with 3 and 7 give 8; with no
      ' events the result is 1.
      Dim novePoradie = If(riadok.PoradieUhradyJU <= 0,
                           udalosti.Select(Function(p) p.Poradie).DefaultIfEmpty(0L).Max() + 1L,
                           riadok.PoradieUhradyJU)
      Dim poradieNovejUhrady = novePoradie
      Dim novaUdalost As New Udalost With {.Uhrada = uhrada, .Riadok = riadok, .Datum = uhrada.Datum, .Poradie = poradieNovejUhrady}
      ' A row already written by the new method brings its stored snapshot, so a change in its
      ' amount, date or links can be detected below.
      If riadok.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then novaUdalost.Snimka = NacitajSnimku(riadok)
      udalosti.Add(novaUdalost)
      ' Events are ordered by date, then sequence, then payment id, so the same data always gives
      ' the same order and the same rounding.
      udalosti = udalosti.OrderBy(Function(p) p.Datum).ThenBy(Function(p) p.Poradie).ThenBy(Function(p) p.Uhrada.Oid).ToList()

      ' The earliest event that has a snapshot decides the allocation order for every payment on
      ' the balance; without one the setting is used.
      Dim porovnavacieSaldo = udalosti.Where(Function(p) p.Snimka IsNot Nothing).Select(Function(p) p.Snimka).FirstOrDefault()
      Dim poradieUhrady = If(porovnavacieSaldo Is Nothing, nastavenia.PoradieRozuctovaniaUhradJU, porovnavacieSaldo.Poradie)
      ' Running per-component amounts already settled by events treated as fixed history; index i
      ' matches zlozky(i).
      Dim historiaSumy(zlozky.Count - 1) As Decimal

      ' True when the new payment has no snapshot yet or its amount, date, payment id or balance
      ' id differ from the snapshot, so its stored split cannot be reused.
      Dim zmenenaPoznamka = (novaUdalost.Snimka Is Nothing) OrElse
                            novaUdalost.Snimka.Uhrada <> uhrada.Uhrada OrElse
                            novaUdalost.Snimka.Datum <> uhrada.Datum OrElse
                            novaUdalost.Snimka.UhradaOid <> uhrada.Oid OrElse
                            novaUdalost.Snimka.SaldoOid <> saldo.Oid

      ' Finds the last event that cannot be recomputed: one without a snapshot, one marked as
      ' fixed history, or one stored for another amount owed or other components. Every event up
      ' to it counts as fixed history and every later one is recomputed; -1 means nothing is
      ' fixed. A changed new payment is skipped so its outdated snapshot does not pin it.
      Dim indexZmenySuhrnu = -1
      For i = 0 To udalosti.Count - 1
         Dim udalost = udalosti(i)
         If udalost Is novaUdalost AndAlso zmenenaPoznamka Then Continue For
         If udalost.Snimka Is Nothing OrElse
            udalost.Snimka.PevnaHistoria OrElse
            udalost.Snimka.Predpis <> saldo.Predpis OrElse
            Not RovnakyZdroj(udalost.Snimka.Zlozky, zlozky) Then indexZmenySuhrnu = i
      Next
      ' A changed payment must come after all fixed history. Example: fixed history ends at index
      ' 2 and the new payment sorts to index 1, so it is refused.
      If zmenenaPoznamka AndAlso udalosti.IndexOf(novaUdalost) <= indexZmenySuhrnu Then
         Throw Chyba("úhrada predchádza zmene predpisu alebo pôvodnej histórii. Použite riadenú opravu pôvodných zápisov.")
      End If

      ' The fixed events are the first indexZmenySuhrnu + 1 of the ordered list; for -1 the list
      ' is empty.
      Dim historiaUdalosti = udalosti.Take(indexZmenySuhrnu + 1).ToList()
      Dim historiaPreplatokZaciatok As Decimal
      For Each udalost In historiaUdalosti
         ' Events of the older method contribute sums read from their row's VAT fields; snapshot
         ' sums are mapped onto the current components by key.
         Dim sumyUdalosti = If(udalost.Snimka Is Nothing, udalost.StareSumy, SumyPodlaZloziek(udalost.Snimka, zlozky))
         For i = 0 To zlozky.Count - 1
            historiaSumy(i) += sumyUdalosti(i)
            Dim zlozka = zlozky(i).Suma
            ' After every event each component's settled total must lie between zero and the
            ' component amount, whichever sign it has. Example: component 100 with 120 settled is
            ' refused; component -20 with -25 settled is refused too.
            If historiaSumy(i) < Math.Min(0, zlozka) OrElse
               historiaSumy(i) > Math.Max(0, zlozka) Then Throw Chyba("už zaúčtované zložky prevyšujú nový predpis. Najskôr opravte pôvodné účtovanie.")
         Next
         ' Only snapshots carry an overpayment; older-method rows were required to have none when
         ' they were loaded.
         If udalost.Snimka IsNot Nothing Then historiaPreplatokZaciatok += udalost.Snimka.Preplatok
      Next
      ' A negative total means the refunds in history exceed the overpayments recorded.
      If historiaPreplatokZaciatok < 0 Then Throw Chyba("vrátenia v histórii prevyšujú evidovaný vratný preplatok. Vyžaduje samostatnú opravu.")

      Dim rozpisy As New List(Of PlanRiadku)
      ' What is still unsettled across all components after fixed history.
      Dim sumaPredpisu = zlozky.Select(Function(z, i) z.Suma - historiaSumy(i)).Sum()
      ' When fixed history holds an overpayment and the amount owed now has an unsettled
      ' remainder, part of that overpayment is moved onto the components and the affected history
      ' rows are rewritten.
      If historiaPreplatokZaciatok > 0 AndAlso sumaPredpisu > 0 Then
         ' The amount moved is the smaller of the two. Example: overpayment 30 and remainder 50
         ' give 30; overpayment 80 and remainder 50 give 50.
         Dim sumaHistorie = Math.Min(historiaPreplatokZaciatok, sumaPredpisu)
         ' Components reduced by fixed history, so the moved amount can only fill what is still
         ' unsettled.
         Dim zlozkyHistorie = zlozky.Select(Function(z, i) New RozpocetUhradyJU.Zlozka With {.Kluc = z.Kluc,
                                                                                          .Skupina = z.Skupina,
                                                                                          .DPH = z.DPH,
                                                                                          .Suma = z.Suma - historiaSumy(i)
                                                                                          }).ToList()
         Dim historiaPodlaUdalosti As New Dictionary(Of Udalost, Decimal)
         Dim zostavaHistoria = sumaHistorie
         ' The moved amount is taken from the latest overpayments first, each up to its own
         ' overpayment. Example: 30 to move, with overpayments 20 and then 15 in date order, takes
         ' 15 from the later one and 15 from the earlier one.
         For Each udalost In historiaUdalosti.Where(Function(p) p.Snimka IsNot Nothing AndAlso p.Snimka.Preplatok > 0).Reverse()
            Dim cast = Math.Min(zostavaHistoria, udalost.Snimka.Preplatok)
            historiaPodlaUdalosti(udalost) = cast
            zostavaHistoria -= cast
            If zostavaHistoria = 0 Then Exit For
         Next
         Dim rozpisHistorie As RozpocetUhradyJU.Rozpis = Nothing
         Try
            ' A cumulative split of zero serves as the baseline; each chosen event then gets the
            ' difference between the cumulative splits before and after its part, so rounding
            ' across events adds up to the split of the total.
            rozpisHistorie = RozpocetUhradyJU.Kumulativne(zlozkyHistorie, 0, poradieUhrady)
            Dim sumaUdalosti As Decimal
            For Each udalost In historiaUdalosti.Where(Function(p) historiaPodlaUdalosti.ContainsKey(p))
               sumaUdalosti += historiaPodlaUdalosti(udalost)
               Dim cielovyRozpis = RozpocetUhradyJU.Kumulativne(zlozkyHistorie, sumaUdalosti, poradieUhrady)
               Dim udalostSumy = SumyPodlaZloziek(udalost.Snimka, zlozky)
               For i = 0 To zlozky.Count - 1
                  ' The event's added share is added to the sums it already had, remapped onto the
                  ' current components.
                  udalostSumy(i) += cielovyRozpis.Sumy(i) - rozpisHistorie.Sumy(i)
               Next
               rozpisHistorie = cielovyRozpis
               ' The rewritten snapshot keeps the event's date, amount and direction, lowers its
               ' overpayment by the part moved, and is marked as fixed history so later runs do
               ' not recompute it. ZakladHistorie receives a copy, so later changes to
               ' historiaSumy do not reach it.
               rozpisy.Add(PripravPlan(udalost,
                                       New Snimka With {.SaldoOid = saldo.Oid,
                                                        .UhradaOid = udalost.Snimka.UhradaOid,
                                                        .Predpis = saldo.Predpis,
                                                        .Datum = udalost.Snimka.Datum,
                                                        .Poradie = poradieUhrady,
                                                        .Uhrada = udalost.Snimka.Uhrada,
                                                        .Zlozky = zlozky,
                                                        .ZakladHistorie = CType(historiaSumy.Clone(), Decimal()),
                                                        .Sumy = udalostSumy,
                                                        .Preplatok = udalost.Snimka.Preplatok - historiaPodlaUdalosti(udalost),
                                                        .Prijem = udalost.Snimka.Prijem,
                                                        .PevnaHistoria = True},
                                       zlozky,
                                       nastavenia,
                                       riadok.Uow))
            Next
         Catch ex As ArgumentException
            ' Calculation failures are rethrown as the class's validation exception.
            Throw Chyba(ex.Message)
         End Try
         ' The moved amounts now count as settled, and the overpayment still left in history
         ' shrinks by the same total.
         For i = 0 To zlozky.Count - 1 : historiaSumy(i) += rozpisHistorie.Sumy(i) : Next
         historiaPreplatokZaciatok -= sumaHistorie
      End If

      ' Running total of the signed amounts of the events recomputed so far; each split is
      ' computed on top of it.
      Dim preplatokAktualnejUhrady As Decimal
      ' Recomputes every event after fixed history in order, the new payment included.
      For i = indexZmenySuhrnu + 1 To udalosti.Count - 1
         Dim udalost = udalosti(i)
         ' An earlier event that is recomputed must have been stored for the same amount owed,
         ' balance, allocation order and components; the new payment is exempt because its
         ' snapshot is being replaced.
         If udalost.Snimka IsNot Nothing AndAlso udalost IsNot novaUdalost Then
            If udalost.Snimka.Predpis <> saldo.Predpis OrElse
               udalost.Snimka.SaldoOid <> saldo.Oid OrElse
               udalost.Snimka.Poradie <> poradieUhrady OrElse
               Not RovnakyZdroj(udalost.Snimka.Zlozky, zlozky) Then Throw Chyba("predpis alebo metodika sa zmenili oproti uloženému rozpisu. Najskôr zosúlaďte históriu.")
         End If
         ' Components reduced by fixed history; each event's split is taken on top of the running
         ' total, not by shrinking these further.
         Dim zlozkyUdalosti = zlozky.Select(Function(z, index) New RozpocetUhradyJU.Zlozka With {.Kluc = z.Kluc,
                                                                                                .Skupina = z.Skupina,
                                                                                                .DPH = z.DPH,
                                                                                                .Suma = z.Suma - historiaSumy(index)
                                                                                                }).ToList()
         ' The amount is signed by the sign of the amount owed. That amount is positive here, so
         ' refunds stay negative.
         Dim sumaUdalosti = udalost.Uhrada.Uhrada * Math.Sign(saldo.Predpis)
         Dim rozpis As RozpocetUhradyJU.Rozpis
         Try
            ' Once history has settled every component, the whole amount becomes overpayment, or a
            ' refund of it. A refund may not go below the overpayment on record. Example: 40 on
            ' record and a refund of -50 leave -10, which is refused.
            If zlozkyUdalosti.All(Function(z) z.Suma = 0) Then
               If historiaPreplatokZaciatok + preplatokAktualnejUhrady + sumaUdalosti < 0 Then Throw Chyba("vrátenie prevyšuje evidovaný vratný preplatok.")
               ' All component sums stay zero and the whole amount is recorded as overpayment.
               rozpis = New RozpocetUhradyJU.Rozpis With {.Sumy = New Decimal(zlozky.Count - 1) {}, .Preplatok = sumaUdalosti}
            Else
               rozpis = RozpocetUhradyJU.Uhrada(zlozkyUdalosti, preplatokAktualnejUhrady, sumaUdalosti, poradieUhrady)
            End If
         Catch ex As ArgumentException
            Throw Chyba(ex.Message)
         End Try
         ' Cash flows in for a receivable with a non-negative amount or a payable with a negative
         ' one. Example: a negative payment on a payable, a refund from a supplier, gives True.
         Dim priliv = (saldo.Typ = eTypNorritec.Pohľadávky) = (udalost.Uhrada.Uhrada >= 0)
         Dim snimkaPriebeznejUhrady As New Snimka With {.SaldoOid = saldo.Oid,
                                                        .UhradaOid = udalost.Uhrada.Oid,
                                                        .Predpis = saldo.Predpis,
                                                        .Datum = udalost.Datum,
                                                        .Poradie = poradieUhrady,
                                                        .Uhrada = udalost.Uhrada.Uhrada,
                                                        .Zlozky = zlozky,
                                                        .ZakladHistorie = CType(historiaSumy.Clone(), Decimal()),
                                                        .Sumy = rozpis.Sumy,
                                                        .Preplatok = rozpis.Preplatok,
                                                        .Prijem = priliv}
         ' The running total grows even when the row is skipped below, so the next event is split
         ' on top of this one.
         preplatokAktualnejUhrady += sumaUdalosti
         ' An event whose recomputed snapshot equals its stored one gets no plan, and its row is
         ' not touched.
         If udalost.Snimka IsNot Nothing AndAlso RovnakaSnimka(udalost.Snimka, snimkaPriebeznejUhrady) Then Continue For
         rozpisy.Add(PripravPlan(udalost, snimkaPriebeznejUhrady, zlozky, nastavenia, riadok.Uow))
      Next

      ' The movement coded ROZ becomes the head movement of every rewritten row. It is looked up
      ' in the database first and then among unsaved objects, and its income/expense category must
      ' be zero.
      Dim pohybRozuctovania = riadok.Uow.FindObject(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse("DruhPohybu = ?", "ROZ"))
      If pohybRozuctovania Is Nothing Then
         pohybRozuctovania = riadok.Uow.GetObjectsToSave().Cast(Of Object)().OfType(Of tPohybCleneniePenaznyDennik)().FirstOrDefault(Function(p) p.DruhPohybu = "ROZ")
      End If
      If pohybRozuctovania Is Nothing OrElse pohybRozuctovania.PrijemVydaj <> 0 Then Throw Chyba("chýba pohyb ROZ pre rozúčtovanie.")

      ' Every plan has already passed PripravPlan, so only failures inside PouziPlan happen after
      ' this point, and they mark the unit of work through the caller.
      zacalZapis = rozpisy.Count > 0
      For Each rozpis In rozpisy
         PouziPlan(rozpis, saldo, pohybRozuctovania)
      Next
      ' Marks the balance as using the new split, which PouzitNovy and the commit checks rely on,
      ' and raises its revision.
      If rozpisy.Count > 0 Then
         saldo.NovyRozpisUhradJU = True
         saldo.ReviziaRozuctovaniaJU += 1L
      End If
      ' For each journal document whose rows were rewritten, its date becomes the earliest date of
      ' its remaining rows before its totals and movement breakdown are recalculated.
      For Each doklad In rozpisy.Select(Function(p) p.Udalost.Riadok.DennikDoklad).Distinct()
         doklad.Datum = (From p In doklad.Polozky.Cast(Of tPenaznyDennik)() Where Not p.IsDeleted).Min(Function(p) p.Datum)
         doklad.Sumcen()
         doklad.PohybClenenie()
      Next

   End Sub

   ''' <summary>
   ''' Maps a snapshot's sums onto the current component list by key. A stored component missing
   ''' from the current list is dropped if its sum is zero and refused otherwise.
   ''' </summary>
   Private Shared Function SumyPodlaZloziek(ByVal s As Snimka, ByVal zlozky As List(Of Zlozka)) As Decimal()

      Dim sumy(zlozky.Count - 1) As Decimal
      For i = 0 To s.Zlozky.Count - 1
         Dim kluc = s.Zlozky(i).Kluc
         Dim index = zlozky.FindIndex(Function(p) p.Kluc = kluc)
         If index < 0 AndAlso s.Sumy(i) <> 0 Then Throw Chyba("nový predpis nemá zložku už zaúčtovanej úhrady. Potrebná je riadená účtovná oprava.")
         If index >= 0 Then sumy(index) += s.Sumy(i)
      Next

      Return sumy

   End Function

   ''' <summary>
   ''' Resolves every object a row needs before anything is written, so a missing movement or rate
   ''' is found while all rows are still unchanged.
   ''' </summary>
   Private Shared Function PripravPlan(ByVal udalost As Udalost, ByVal s As Snimka, ByVal zlozky As List(Of Zlozka), ByVal nastavenia As tNastaveniaEcoSunGlobalRocna, ByVal uow As UnitOfWorkEcoSun) As PlanRiadku

      ' Rows from another accounting year were loaded through a separate unit of work and cannot
      ' be rewritten here.
      If udalost.VInomRoku Then Throw Chyba("zmena by zasiahla uloženú úhradu v inom roku. Použite riadenú účtovnú opravu.")
      OverPrava(udalost.Riadok)
      Dim plan As New PlanRiadku With {.Udalost = udalost,
                                       .Snimka = s,
                                       .Pohyby = New tPohybCleneniePenaznyDennik(zlozky.Count - 1) {},
                                       .Sadzby = New Dictionary(Of eHladinaDPH, tDphSadzba)()}
      For i = 0 To zlozky.Count - 1
         ' A movement is resolved only for nonzero sums; PouziPlan creates breakdown lines only
         ' for the same indexes.
         If s.Sumy(i) <> 0 Then plan.Pohyby(i) = PohybZlozky(uow, zlozky(i), s.Prijem)
      Next
      ' Each VAT level gets a rate object only when all its components share exactly one nonempty
      ' rate id; otherwise the level's rate is left as Nothing.
      For Each skupina In zlozky.GroupBy(Function(z) z.Hladina)
         Dim sadzby = skupina.Select(Function(z) z.SadzbaOid).Where(Function(id) id <> Guid.Empty).Distinct().ToArray()
         plan.Sadzby(skupina.Key) = If(sadzby.Length = 1, uow.GetObjectByKey(Of tDphSadzba)(sadzby(0)), Nothing)
      Next
      ' The overpayment movement comes from the settings by direction, is fetched again in this
      ' unit of work, and must pass the same check that OverRiadok applies later.
      If s.Preplatok <> 0 Then
         Dim pohyb = If(s.Prijem, nastavenia.PreplatokPohybPrijem, nastavenia.PreplatokPohybVydaj)
         plan.PohybPreplatku = If(pohyb Is Nothing, Nothing, uow.GetObjectByKey(Of tPohybCleneniePenaznyDennik)(pohyb.Oid))
         OverPohybPreplatku(plan.PohybPreplatku, s.Prijem)
      End If

      Return plan

   End Function

   ''' <summary>
   ''' Builds an event from an earlier payment. Its row is found through OidPenaznyDennikPol, or
   ''' OidZdroj when that is empty.
   ''' </summary>
   Private Shared Function NacitajUdalost(ByVal uhrada As tSaldoPol, ByVal uow As UnitOfWorkEcoSun, ByVal zlozky As List(Of Zlozka)) As Udalost

      Dim oidPd = If(uhrada.OidPenaznyDennikPol <> Guid.Empty, uhrada.OidPenaznyDennikPol, uhrada.OidZdroj)
      If oidPd = Guid.Empty Then Throw Chyba("predchádzajúca úhrada nemá doložený rozpis PD.")
      Dim udalost As New Udalost With {.Uhrada = uhrada, .Datum = uhrada.Datum}
      ' A payment from the current year, or with no year recorded, is looked up in this unit of
      ' work and then among unsaved objects.
      If String.IsNullOrEmpty(uhrada.RokZdroja) OrElse uhrada.RokZdroja = uow.AplikaciaDataEcoSun.Rok() Then
         udalost.Riadok = uow.GetObjectByKey(Of tPenaznyDennik)(oidPd)
         If udalost.Riadok Is Nothing Then udalost.Riadok = uow.GetObjectsToSave().Cast(Of Object)().OfType(Of tPenaznyDennik)().FirstOrDefault(
            Function(p) p.Oid = oidPd)
         NacitajRozpisUdalosti(udalost, udalost.Riadok, zlozky)
      Else
         ' A row from another year is read through a separate unit of work for that year, which is
         ' disposed right after; the event is marked so that PripravPlan refuses to rewrite it,
         ' and its Riadok stays Nothing.
         Using starySaldoUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(uow.AplikaciaData, uhrada.RokZdroja, eAplikaciaTyp.EcoSun, "1")
            NacitajRozpisUdalosti(udalost, starySaldoUow.GetObjectByKey(Of tPenaznyDennik)(oidPd), zlozky)
         End Using
         udalost.VInomRoku = True
      End If

      Return udalost

   End Function

   ''' <summary>
   ''' Fills either the snapshot or the older-method sums of an event from its row.
   ''' </summary>
   Private Shared Sub NacitajRozpisUdalosti(ByVal udalost As Udalost, ByVal row As tPenaznyDennik, ByVal zlozky As List(Of Zlozka))

      If row Is Nothing OrElse row.IsDeleted Then Throw Chyba("chýba riadok PD predchádzajúcej úhrady.")

      ' A row without its own sequence falls back to its PC value.
      udalost.Poradie = If(row.PoradieUhradyJU > 0, row.PoradieUhradyJU, row.PC)
      If row.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then
         ' The payment link is not checked here because the link is being rebuilt while history is
         ' read; the rest of the row must still match its snapshot.
         OverRiadok(row, overUhradu:=False)
         udalost.Snimka = NacitajSnimku(row)
         Return
      End If

      Dim sumy(zlozky.Count - 1) As Decimal
      ' Older rows store one base and one VAT amount per level, so each pair of VAT flag and level
      ' must map to exactly one component. Example: two base components at the standard level with
      ' different movements are refused.
      For Each skupina In zlozky.Select(Function(z, i) New With {.Z = z, .I = i}).GroupBy(Function(z) New With {Key z.Z.DPH, Key z.Z.Hladina})
         If skupina.Count <> 1 Then Throw Chyba("staršie rozúčtovanie nemá jednoznačné členenie. Doplňte počiatočný rozpis pred zapnutím novej série.")
         sumy(skupina.First().I) = HodnotaHladiny(row, skupina.Key.Hladina, skupina.Key.DPH) * Math.Sign(udalost.Uhrada.Saldo.Predpis)
      Next
      ' The derived sums must equal the signed payment amount, and the row may not carry an
      ' overpayment.
      If sumy.Sum() <> udalost.Uhrada.Uhrada * Math.Sign(udalost.Uhrada.Saldo.Predpis) OrElse
         row.PreplatokUhrady <> 0 Then _
         Throw Chyba("staršie rozúčtovanie nesúhlasí s úhradou. Vyžaduje samostatnú opravu.")
      udalost.StareSumy = sumy

   End Sub

   ''' <summary>
   ''' Reads the row's base or VAT field for one level; the zero level has no VAT field, so 0 is
   ''' returned for it.
   ''' </summary>
   Private Shared Function HodnotaHladiny(ByVal row As tPenaznyDennik, ByVal hladina As eHladinaDPH, ByVal dph As Boolean) As Decimal

      Select Case hladina
         Case eHladinaDPH.Základná : Return If(dph, row.DphZakladna, row.ZakladZakladna)
         Case eHladinaDPH.Znížená : Return If(dph, row.DphZnizena, row.ZakladZnizena)
         Case eHladinaDPH.Znížená2 : Return If(dph, row.DphZnizena2, row.ZakladZnizena2)
         Case Else : Return If(dph, 0D, row.ZakladNulova)
      End Select

   End Function

   ''' <summary>
   ''' Builds the components of the amount owed, sorted by key. Without a source document it takes
   ''' the balance's base and VAT; with an invoice it splits the invoice by VAT rate, then by
   ''' movement and deduction settings, into claimed and unclaimed parts.
   ''' </summary>
   Private Shared Function ZlozkyPredpisu(ByVal saldo As tSaldo, ByVal nastavenia As tNastaveniaEcoSunGlobalRocna) As List(Of Zlozka)

      Dim zlozky As New List(Of Zlozka)
      Dim doklad = saldo.Doklad
      If doklad Is Nothing Then
         ' The base goes to the zero level when the balance has no VAT and to the standard level
         ' otherwise; the VAT component has no movement and is resolved by column in PohybZlozky.
         PridajZlozku(zlozky, saldo.PredpisBezDPH, False, If(saldo.Dph = 0, eHladinaDPH.Nulová, eHladinaDPH.Základná),
                      Guid.Empty, saldo.PohybClenenieOid, "Základ prevzatého norritec", "")
         PridajZlozku(zlozky, saldo.Dph, True, eHladinaDPH.Základná, Guid.Empty, Guid.Empty, "DPH prevzatého norritec", "")
      Else
         ' The source must be an invoice document of type tDokladFS without rounding, in domestic
         ' currency, and its total must equal the amount owed.
         If Not (TypeOf doklad Is tDokladFS AndAlso doklad.Zaokruhlenie = 0 AndAlso Not doklad.CudziaMena) OrElse
            doklad.Celkom <> saldo.Predpis Then Throw Chyba("predpis norritec musí zodpovedať faktúre bez záloh a dokladového zaokrúhlenia. Zosúlaďte zdrojový doklad a riadok predpisu.")
         ' Only live items with a nonzero total take part.
         Dim entity = doklad.PolozkyBase.Cast(Of tPol)().
                             Where(Function(p) Not p.IsDeleted AndAlso p.SpoluDPH <> 0).ToList()
         ' Distinct reduced rates, highest first; the first maps to level Znížená and any second
         ' one to Znížená2, so more than two cannot be placed.
         Dim polozkyHistorie = entity.Where(Function(p) p.DphSadzba IsNot Nothing AndAlso p.DphSadzba.TypDph = eDphTyp.Znížená).Select(Function(p) p.DphSadzba.Percento).Distinct().OrderByDescending(Function(p) p).ToArray()
         If polozkyHistorie.Length > 2 Then Throw Chyba("doklad má viac než dve znížené sadzby DPH.")
         ' When the document has VAT lines, their sums must match the header base and VAT.
         Dim dokladDph = doklad.DphPolozkyBase.Cast(Of tDphBase).Where(Function(p) Not p.IsDeleted).ToList()
         If dokladDph.Count > 0 AndAlso
            (dokladDph.Sum(Function(p) p.Zaklad) <> doklad.Zaklad OrElse
             dokladDph.Sum(Function(p) p.Dph) <> doklad.Dph) Then Throw Chyba("rozpis DPH nesúhlasí s hlavičkou faktúry.")

         ' Items are grouped by rate id, Empty for items without a rate, and the groups are
         ' ordered by the id text so the result does not depend on item order.
         Dim entitySkupiny = entity.GroupBy(Function(p) If(p.DphSadzba?.Oid, Guid.Empty)).OrderBy(Function(g) g.Key.ToString("N"), StringComparer.Ordinal).ToList()

         For Each sadzba In entitySkupiny
            Dim prva = sadzba.First().DphSadzba
            Dim hladina = eHladinaDPH.Nulová
            If prva IsNot Nothing Then
               If prva.TypDph = eDphTyp.Základná Then hladina = eHladinaDPH.Základná
               If prva.TypDph = eDphTyp.Znížená Then hladina = If(prva.Percento = polozkyHistorie(0), eHladinaDPH.Znížená, eHladinaDPH.Znížená2)
            End If
            Dim dphSkupiny = dokladDph.Where(Function(p) (If(p.DphSadzba?.Oid, Guid.Empty)) = sadzba.Key).ToList()

            Dim baseSum As Decimal = 0, dphSum As Decimal = 0
            ' With VAT lines the group totals come from the lines of the same rate; without them
            ' they come from header fields by level, which is only unambiguous for a single
            ' standard rate and a single reduced rate.
            If dokladDph.Count > 0 Then
               If dphSkupiny.Count = 0 Then Throw Chyba("pre položky chýba rozpis príslušnej sadzby DPH.")
               baseSum = dphSkupiny.Sum(Function(d) d.Zaklad)
               dphSum = dphSkupiny.Sum(Function(d) d.Dph)
            Else
               Select Case hladina
                  Case eHladinaDPH.Nulová : baseSum = doklad.ZakladNulova
                  Case eHladinaDPH.Základná
                     If Enumerable.Count(entitySkupiny, Function(g) g.First().DphSadzba IsNot Nothing AndAlso g.First().DphSadzba.TypDph = eDphTyp.Základná) <> 1 Then _
                        Throw Chyba("chýba rozpis viacerých základných sadzieb DPH.")
                     baseSum = doklad.ZakladZakladna : dphSum = doklad.DphZakladna
                  Case Else
                     If polozkyHistorie.Length <> 1 Then Throw Chyba("chýba rozpis znížených sadzieb DPH.")
                     baseSum = doklad.ZakladZnizena : dphSum = doklad.DphZnizena
               End Select
            End If

            ' Within one rate, items are split by movement (the item's own or the balance's), both
            ' deduction percentages, the no-reduction flag and the coefficient flag, ordered so
            ' the result is reproducible.
            Dim krateniaBezDph =
                sadzba.GroupBy(Function(p) New With {Key .Pohyb = If(p.PohybClenenie?.Oid, saldo.PohybClenenieOid),
                                                     Key .Pomerny = p.PomernyOdpocet,
                                                     Key .PomernyZaklad = p.PomernyOdpocetZaklad,
                                                     Key .BezKratenia = p.BezKrateniaZakladu,
                                                     Key .Koef = p.Koeficient}).
                       OrderBy(Function(g) g.Key.Pohyb.ToString("N"), StringComparer.Ordinal).
                       ThenBy(Function(g) g.Key.Pomerny).ThenBy(Function(g) g.Key.PomernyZaklad).
                       ThenBy(Function(g) g.Key.BezKratenia).
                       ThenBy(Function(g) g.Key.Koef).ToList()

            ' Each subgroup's base is its items' net total and its VAT is the gross total minus
            ' the net one.
            Dim sumyBezDphPredKratenim() As Decimal = krateniaBezDph.Select(Function(g) g.Sum(Function(p) p.SpoluBezDPH)).ToArray()
            Dim daneBezDphPredKratenim() As Decimal = krateniaBezDph.Select(Function(g) g.Sum(Function(p) p.SpoluDPH - p.SpoluBezDPH)).ToArray()
            If daneBezDphPredKratenim.Any(Function(v) v < 0) Then Throw Chyba("po sčítaní položiek podľa sadzby DPH a účtovného členenia zostal záporný základ alebo záporná DPH.")
            Dim zakladyBezDph() As Decimal
            ' A negative subgroup base is accepted only at the zero level with no VAT anywhere, a
            ' positive total, amounts in whole cents, and negative VAT-line bases matching the
            ' negative subgroups exactly.
            If sumyBezDphPredKratenim.Any(Function(v) v < 0) Then
               Dim zapornyZaklad() As Decimal = sumyBezDphPredKratenim.Select(Function(v) Math.Min(0, v)).ToArray()
               Dim zapornyZakladSpolu = zapornyZaklad.Sum()
               If hladina <> eHladinaDPH.Nulová OrElse
                  If(prva?.Percento, 0D) <> 0 OrElse
                  dphSkupiny.Any(Function(d) d.Dph <> 0) OrElse
                  daneBezDphPredKratenim.Any(Function(v) v <> 0) OrElse
                  baseSum <= 0 OrElse
                  zapornyZaklad.Any(Function(v) Math.Round(v, 2) <> v) OrElse
                  dphSkupiny.Where(Function(d) d.Zaklad < 0).Sum(Function(d) d.Zaklad) <> zapornyZakladSpolu Then _
                  Throw Chyba("po sčítaní položiek podľa sadzby DPH a účtovného členenia zostal záporný základ alebo záporná DPH.")
               Dim kladnyZaklad() As Decimal = sumyBezDphPredKratenim.Select(Function(v) Math.Max(0, v)).ToArray()
               ' The negative subgroups keep their own amounts and the rest is spread over the
               ' positive ones. Example: subgroups 120 and -20 with a total of 100 spread 120 over
               ' weights [120, 0], and adding [0, -20] gives [120, -20].
               zakladyBezDph = RozpocetUhradyJU.RozdelPodlaVah(kladnyZaklad, baseSum - zapornyZakladSpolu)
               For i = 0 To zakladyBezDph.Length - 1 : zakladyBezDph(i) += zapornyZaklad(i) : Next
            Else
               ' The rate's base is spread over subgroups in proportion to their item bases.
               zakladyBezDph = RozpocetUhradyJU.RozdelPodlaVah(sumyBezDphPredKratenim, baseSum)
            End If

            ' When the items carry no VAT but the rate does, the VAT is spread by the item bases
            ' instead.
            If daneBezDphPredKratenim.Sum() = 0 AndAlso dphSum > 0 Then daneBezDphPredKratenim = sumyBezDphPredKratenim

            Dim dane = RozpocetUhradyJU.RozdelPodlaVah(daneBezDphPredKratenim, dphSum)

            For i = 0 To krateniaBezDph.Count - 1
               Dim kratenie = krateniaBezDph(i).Key
               Dim zaklad = zakladyBezDph(i)
               Dim dphPred = dane(i)
               ' No reduction gives 0; otherwise the base-specific percentage applies when
               ' nonzero, else the general one.
               Dim percento = If(kratenie.BezKratenia, 0D,
                                 If(kratenie.PomernyZaklad <> 0, kratenie.PomernyZaklad, kratenie.Pomerny))
               ' Both percentages must lie between 0 and 100.
               If percento < 0 OrElse percento > 100 OrElse kratenie.Pomerny < 0 OrElse kratenie.Pomerny > 100 Then Throw Chyba("neplatné percento krátenia.")
               If zaklad < 0 AndAlso percento <> 0 Then Throw Chyba("záporný základ s krátením vyžaduje samostatné účtovné spracovanie.")
               Dim zakladUplatneny As Decimal = zaklad
               If percento <> 0 Then
                  ' The claimed base is the base times (100 - percentage) / 100. With the general
                  ' percentage it is rounded to cents with halves going down, otherwise away from
                  ' zero. Example: base 66.67 at 50% gives 33.335, which becomes 33.33 in the
                  ' first case and 33.34 in the second.
                  Dim uplatnenyPodiel = zaklad * (100 - percento) / 100
                  zakladUplatneny = If(kratenie.PomernyZaklad = 0,
                                       Math.Ceiling(uplatnenyPodiel * 100 - 0.5D) / 100,
                                       Math.Round(uplatnenyPodiel, 2, MidpointRounding.AwayFromZero))
               End If
               ' The claimed base keeps the subgroup's movement.
               PridajZlozku(zlozky, zakladUplatneny, False, hladina, sadzba.Key, kratenie.Pohyb, "Základ", "")

               ' The unclaimed base goes to the movement set for it; PridajZlozku drops it when
               ' zero, so unreduced items add no such component.
               PridajZlozku(zlozky, zaklad - zakladUplatneny, False, hladina, sadzba.Key, If(nastavenia.KrateniePohybZaklad?.Oid, Guid.Empty), "Neuplatnený základ", "KZ")

               ' VAT after the general percentage is rounded away from zero and then multiplied by
               ' the settings coefficient when the subgroup's flag is set. Example: VAT 21,
               ' percentage 40, coefficient 0.5 give 12.60 and 6.30, leaving 8.40 and 6.30 as the
               ' two unclaimed VAT parts.
               Dim dphUplatnena = Math.Round(dphPred * (100 - kratenie.Pomerny) / 100, 2, MidpointRounding.AwayFromZero)
               Dim koeficient = If(kratenie.Koef, nastavenia.KoeficientPriebezny, 1D)
               If koeficient < 0 OrElse koeficient > 1 Then Throw Chyba("neplatný koeficient DPH.")
               Dim dphPoKoeficiente = Math.Round(dphUplatnena * koeficient, 2, MidpointRounding.AwayFromZero)
               ' Claimed VAT has no movement of its own; PohybZlozky resolves it by column.
               PridajZlozku(zlozky, dphPoKoeficiente, True, hladina, sadzba.Key, Guid.Empty, "DPH", "")
               PridajZlozku(zlozky, dphPred - dphUplatnena, True, hladina, sadzba.Key, If(nastavenia.KrateniePohybDPH?.Oid, Guid.Empty), "Neuplatnená DPH po krátení", "KD")
               PridajZlozku(zlozky, dphUplatnena - dphPoKoeficiente, True, hladina, sadzba.Key, If(nastavenia.KoeficientPohybDPH?.Oid, Guid.Empty), "Neuplatnená DPH po koeficiente", "KO")
            Next

         Next

         ' All VAT components must add up to the document's VAT and all base components to its
         ' base, or the split is refused.
         If (From z In zlozky Where z.DPH).Sum(Function(z) z.Suma) <> doklad.Dph OrElse
            ((From z In zlozky Where Not z.DPH).Sum(Function(z) z.Suma) <> doklad.Zaklad) Then Throw Chyba("rozpis sadzieb nie je možné priradiť položkám faktúry.")
      End If

      ' Ordinal sorting by key gives the fixed order that RovnakyZdroj and index-based sums rely
      ' on.
      Return zlozky.OrderBy(Function(z) z.Kluc, StringComparer.Ordinal).ToList()

   End Function

   ''' <summary>
   ''' Adds an amount to the component with the same key, creating that component first if needed,
   ''' so subgroups with identical settings merge into one.
   ''' </summary>
   Private Shared Sub PridajZlozku(ByVal zlozky As List(Of Zlozka), ByVal suma As Decimal, ByVal dph As Boolean, ByVal hladina As eHladinaDPH, ByVal sadzba As Guid, ByVal pohyb As Guid, ByVal poznamka As String, ByVal druh As String)

      ' Zero amounts are dropped before the movement check, so an empty part never needs a
      ' movement.
      If suma = 0 Then Return
      ' Base components and all derived parts need a movement; only plain VAT may have none.
      If (Not dph OrElse druh <> "") AndAlso pohyb = Guid.Empty Then Throw Chyba("chýba pohyb pre " & poznamka & ".")
      ' Shared by all components of the same level and rate.
      Dim skupina = CInt(hladina).ToString() & "/" & sadzba.ToString("N")
      ' The key joins the VAT flag, level, rate, movement and kind, so components differing in any
      ' of these stay apart.
      Dim kluc = If(dph, "D/", "Z/") & skupina & "/" & pohyb.ToString("N") & "/" & druh
      Dim zlozka = zlozky.FirstOrDefault(Function(p) p.Kluc = kluc)
      If zlozka Is Nothing Then
         zlozka = New Zlozka With {.Kluc = kluc, .Skupina = skupina, .DPH = dph, .Hladina = hladina, .SadzbaOid = sadzba, .PohybOid = pohyb, .Poznamka = poznamka}
         zlozky.Add(zlozka)
      End If
      zlozka.Suma += suma

   End Sub

   ''' <summary>
   ''' Resolves a component's movement the same way for writing and for OverRiadok's check, so the
   ''' two always compare the same object.
   ''' </summary>
   Private Shared Function PohybZlozky(ByVal uow As UnitOfWorkEcoSun, ByVal z As Zlozka, ByVal prijem As Boolean) As tPohybCleneniePenaznyDennik

      Dim pohyb As tPohybCleneniePenaznyDennik
      If z.PohybOid <> Guid.Empty Then
         pohyb = uow.GetObjectByKey(Of tPohybCleneniePenaznyDennik)(z.PohybOid)
      Else
         ' A VAT component without a movement uses the column DPH_25 for incoming cash and
         ' PlatbaDPH_30 for outgoing, searched in the database and then among unsaved objects.
         Dim stlpec = If(prijem, eJUpohyb.DPH_25, eJUpohyb.PlatbaDPH_30)
         pohyb = uow.FindObject(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse("StlpecPohybu = ?", stlpec))
         If pohyb Is Nothing Then pohyb = uow.GetObjectsToSave().Cast(Of Object)().OfType(Of tPohybCleneniePenaznyDennik)().FirstOrDefault(Function(p) p.StlpecPohybu = stlpec)
      End If
      If pohyb Is Nothing OrElse pohyb.IsDeleted Then Throw Chyba("chýba pohyb členenia pre " & z.Poznamka & ".")

      Return pohyb

   End Function

   ''' <summary>
   ''' The overpayment movement must be live, outside VAT, in the non-tax income or expense category
   ''' matching the direction, and on neither VAT column.
   ''' </summary>
   Private Shared Sub OverPohybPreplatku(ByVal pohyb As tPohybCleneniePenaznyDennik, ByVal prijem As Boolean)

      If pohyb Is Nothing OrElse
         pohyb.IsDeleted OrElse
         pohyb.DphPohybu OrElse
         pohyb.PrijemVydaj <> If(prijem, eJUprijmyVydavky.PrijmyNezvysujuceZakladDane, eJUprijmyVydavky.VydavkyNeodpocitatelneOdZakladuDane) OrElse
         pohyb.StlpecPohybu = eJUpohyb.DPH_25 OrElse
         pohyb.StlpecPohybu = eJUpohyb.PlatbaDPH_30 Then _
         Throw Chyba("nastavte nedaňový " & If(prijem, "príjmový", "výdavkový") & " pohyb vratného preplatku bez DPH.")

   End Sub

   ''' <summary>
   ''' A row can be rewritten only when it is live, belongs to a document, its year is not locked,
   ''' and neither it nor its document forbids saving.
   ''' </summary>
   Private Shared Sub OverPrava(ByVal row As tPenaznyDennik)

      If row Is Nothing OrElse row.IsDeleted OrElse row.DennikDoklad Is Nothing Then Throw Chyba("chýba upravovaný riadok PD.")
      If row.AplikaciaDataEcoSun.JeZamknutyRokPreAplikaciu(row.ClassInfo) OrElse
         row.ZakazanySave OrElse
         row.DennikDoklad.ZakazanySave Then Throw Chyba("účtovné obdobie alebo doklad neumožňuje zmenu rozúčtovania.")

   End Sub

   ''' <summary>
   ''' Writes a plan into its row: fields, per-level VAT, breakdown lines and the JSON snapshot,
   ''' then checks the result with OverRiadok.
   ''' </summary>
   Private Shared Sub PouziPlan(ByVal plan As PlanRiadku, ByVal saldo As tSaldo, ByVal rozdel As tPohybCleneniePenaznyDennik)

      Dim riadok = plan.Udalost.Riadok
      Dim snimka = plan.Snimka
      ' The previous state of the flag is kept and restored in Finally, even when writing fails.
      Dim aplikacnaLogikaVypnuta = riadok.AplikacnaLogikaVypnuta
      riadok.AplikacnaLogikaVypnuta = True
      Try
         riadok.Saldo = saldo
         riadok.Uhrada = plan.Udalost.Uhrada
         ' Links the payment back to this row and year; NacitajUdalost, OverVymazUhrady and
         ' PripravCommit find the row through these fields.
         riadok.Uhrada.OidPenaznyDennikPol = riadok.Oid
         riadok.Uhrada.OidZdroj = riadok.Oid
         riadok.Uhrada.RokZdroja = riadok.AplikaciaDataEcoSun.Rok()
         riadok.Uhrada.Tabulka = riadok.GetType().ToString()
         riadok.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy
         riadok.PoradieRozuctovaniaUhrady = snimka.Poradie
         riadok.PoradieUhradyJU = plan.Udalost.Poradie
         riadok.Datum = snimka.Datum
         Dim mesiac As Integer
         If Not riadok.AplikaciaDataEcoSun.ROT.AppRok.TryObdobieZDatumu(snimka.Datum, mesiac) Then Throw Chyba("dátum úhrady nepatrí do účtovného roku.")
         riadok.ObdobieMesiac = mesiac
         ' The absolute amount goes to receipt or expense by direction, and the other field is
         ' zero.
         riadok.Prijem = If(snimka.Prijem, Math.Abs(snimka.Uhrada), 0)
         riadok.Vydaj = If(snimka.Prijem, 0, Math.Abs(snimka.Uhrada))
         riadok.PreplatokUhrady = Math.Abs(snimka.Preplatok)
         ' These VAT modes are the exact values OverRiadok requires on new-method rows.
         riadok.UplatnenieDPH = eJuUplatnenieDPH.Neuplatnená_v_PD
         riadok.SposobVypoctuDPH = eJuSposobVypoctuDPH.Nepocitat
         ' All VAT fields are cleared first, so levels without components stay zero.
         riadok.VynulujPoliaDPH()

         ' Snapshot sums are added up per level, base and VAT separately, into the row's fields,
         ' with the rate objects resolved by PripravPlan.
         For Each hladina In snimka.Zlozky.Select(Function(z, i) New With {.Z = z, .Suma = snimka.Sumy(i)}).GroupBy(Function(z) z.Z.Hladina)
            Dim zaklad = hladina.Where(Function(z) Not z.Z.DPH).Sum(Function(z) z.Suma)
            Dim dph = hladina.Where(Function(z) z.Z.DPH).Sum(Function(z) z.Suma)
            Select Case hladina.Key
               Case eHladinaDPH.Základná
                  riadok.ZakladZakladna = zaklad : riadok.DphZakladna = dph : riadok.DphSadzbaZakladna = plan.Sadzby(hladina.Key)
               Case eHladinaDPH.Znížená
                  riadok.ZakladZnizena = zaklad : riadok.DphZnizena = dph : riadok.DphSadzbaZnizena = plan.Sadzby(hladina.Key)
               Case eHladinaDPH.Znížená2
                  riadok.ZakladZnizena2 = zaklad : riadok.DphZnizena2 = dph : riadok.DphSadzbaZnizena2 = plan.Sadzby(hladina.Key)
               Case Else
                  riadok.ZakladNulova = zaklad : riadok.DphSadzbaNulova = plan.Sadzby(hladina.Key)
            End Select
         Next

         riadok.PohybClenenie = rozdel
         ' Old breakdown lines are deleted and one line is created for each nonzero component,
         ' carrying its key for OverRiadok.
         riadok.Uow.Delete(riadok.Rozuctovanie)
         For z = 0 To snimka.Zlozky.Count - 1
            If snimka.Sumy(z) = 0 Then Continue For
            Dim zlozka = snimka.Zlozky(z)
            Dim rozclenenie As New tPenaznyDennikRozuctovanie(riadok.Uow) With {
               .PenaznyDennik = riadok,
               .Ciastka = snimka.Sumy(z),
               .DPH = zlozka.DPH,
               .PohybClenenie = plan.Pohyby(z),
               .KlucRozuctovaniaJU = zlozka.Kluc,
               .Poznamka = zlozka.Poznamka}
         Next
         ' The overpayment gets its own line with the absolute amount, flagged and keyed
         ' PREPLATOK.
         If snimka.Preplatok <> 0 Then
            Dim rozclenenie As New tPenaznyDennikRozuctovanie(riadok.Uow) With {
               .PenaznyDennik = riadok,
               .Ciastka = Math.Abs(snimka.Preplatok),
               .JePreplatokUhrady = True,
               .PohybClenenie = plan.PohybPreplatku,
               .KlucRozuctovaniaJU = "PREPLATOK",
               .Poznamka = If(snimka.Preplatok > 0, "Vratný preplatok faktúry", "Vrátenie preplatku faktúry")}
         End If

         ' The stored JSON is what NacitajSnimku later reads back.
         riadok.RozpisUhradyJU = JsonConvert.SerializeObject(snimka)
         riadok.Organizacia = saldo.Organizacia
         riadok.VS = saldo.VarSymbol
         riadok.Komu = saldo.Organizacia?.Nazov
         riadok.Poznamka = saldo.DajPoznamkuUhrady()
         riadok.HS = saldo.HS
         riadok.Zakazka = saldo.Zakazka
         ' The document's direction follows the snapshot, and its numbering is set again.
         riadok.DennikDoklad.PV = If(snimka.Prijem, ePoklPohyb.Príjem, ePoklPohyb.Výdaj)
         riadok.DennikDoklad.NastavDruhCislo()
         riadok.Prepocet()
      Finally
         riadok.AplikacnaLogikaVypnuta = aplikacnaLogikaVypnuta
      End Try
      ' The check runs after the flag is restored and the row recalculated, so it sees the final
      ' state.
      OverRiadok(riadok)

   End Sub

   ''' <summary>
   ''' Returns False with the message instead of throwing; only this class's validation exception is
   ''' caught.
   ''' </summary>
   Public Shared Function ValidujRiadok(ByVal row As tPenaznyDennik, ByRef sprava As String) As Boolean

      Try
         OverRiadok(row)
         Return True
      Catch ex As ExceptionValidaciaCommit
         sprava = ex.Message
         Return False
      End Try

   End Function

   ''' <summary>
   ''' Confirms a new-method row still matches its snapshot; rows of the older method are not
   ''' checked.
   ''' </summary>
   Public Shared Sub OverRiadok(ByVal row As tPenaznyDennik, Optional ByVal overUhradu As Boolean = True)

      If row.VerziaRozuctovaniaUhrady <> eJuVypocetRozuctovaniaUhrad.Novy Then Return
      Dim snimka = NacitajSnimku(row)
      ' Allocation order, head movement and VAT modes must keep the values PouziPlan wrote.
      If row.PoradieRozuctovaniaUhrady <> snimka.Poradie OrElse
         (row.PohybClenenie IsNot Nothing AndAlso row.PohybClenenie.PrijemVydaj <> 0) OrElse
         row.UplatnenieDPH <> eJuUplatnenieDPH.Neuplatnená_v_PD OrElse
         row.SposobVypoctuDPH <> eJuSposobVypoctuDPH.Nepocitat Then _
         Throw Chyba("režim uloženého rozúčtovania sa nesmie meniť ručne.")
      ' Amount, direction, date and overpayment must match the snapshot, as written by PouziPlan.
      If row.Prijem <> If(snimka.Prijem, Math.Abs(snimka.Uhrada), 0) OrElse
         row.Vydaj <> If(snimka.Prijem, 0, Math.Abs(snimka.Uhrada)) OrElse
         row.Datum <> snimka.Datum OrElse
         row.PreplatokUhrady <> Math.Abs(snimka.Preplatok) Then Throw Chyba("sumu, smer alebo dátum úhrady meňte cez párovanie so saldom.")
      ' The payment link is optional here: NacitajRozpisUdalosti skips it while history is read.
      If overUhradu AndAlso
         ((row.Uhrada Is Nothing OrElse
         row.Uhrada.IsDeleted OrElse
         row.Uhrada.Oid <> snimka.UhradaOid OrElse
         row.Uhrada.Saldo Is Nothing OrElse
         row.Uhrada.Saldo.Oid <> snimka.SaldoOid OrElse
         row.Uhrada.Uhrada <> snimka.Uhrada) OrElse
        row.Uhrada.Datum <> snimka.Datum) Then Throw Chyba("väzba alebo suma úhrady sa zmenila. Znovu pripravte rozúčtovanie.")
      If row.Saldo Is Nothing OrElse row.Saldo.Oid <> snimka.SaldoOid Then Throw Chyba("riadok nie je priradený pôvodnému saldu.")

      ' Every pair of level and VAT flag in the row's fields must equal the snapshot sums for that
      ' pair; a pair with no components must read zero.
      For Each hladina As eHladinaDPH In [Enum].GetValues(GetType(eHladinaDPH))
         For Each dph In {False, True}
            Dim suma = snimka.Zlozky.Select(Function(zlozka, index) New With {.Z = zlozka, .Suma = snimka.Sumy(index)}).
                                     Where(Function(z) z.Z.Hladina = hladina AndAlso z.Z.DPH = dph).
                                     Sum(Function(z) z.Suma)
            If HodnotaHladiny(row, hladina, dph) <> suma Then Throw Chyba("rozpis DPH bol zmenený oproti úhrade.")
         Next
      Next
      ' Breakdown lines must add up to the cash amount, and the overpayment lines to the recorded
      ' overpayment.
      Dim rozclenenia = row.Rozuctovanie.Cast(Of tPenaznyDennikRozuctovanie)().Where(Function(r) Not r.IsDeleted).ToList()
      If row.CelkomRozpisUhrady <> row.Prijem + row.Vydaj OrElse
         rozclenenia.Sum(Function(r) r.Ciastka) <> row.Prijem + row.Vydaj Then Throw Chyba("súčet rozúčtovania nezodpovedá peňažnému pohybu.")
      If (From r In rozclenenia Where r.JePreplatokUhrady).Sum(Function(r) r.Ciastka) <> row.PreplatokUhrady Then Throw Chyba("preplatok nemá samostatné členenie.")
      For z = 0 To snimka.Zlozky.Count - 1
         Dim zlozka = snimka.Zlozky(z)
         ' Lines are matched to a component by key, VAT flag and not being overpayment; their sum
         ' must equal the component's sum and each must use the movement PohybZlozky resolves.
         Dim rozclenenie = rozclenenia.Where(Function(r) r.KlucRozuctovaniaJU = zlozka.Kluc AndAlso Not r.JePreplatokUhrady AndAlso r.DPH = zlozka.DPH).ToList()
         If rozclenenie.Sum(Function(r) r.Ciastka) <> snimka.Sumy(z) Then Throw Chyba("účtovné členenie sa zmenilo oproti rozpisu úhrady.")
         For Each polozka In rozclenenie
            If polozka.PohybClenenie Is Nothing OrElse polozka.PohybClenenie.Oid <> PohybZlozky(row.Uow, zlozka, snimka.Prijem).Oid Then Throw Chyba("účtovný pohyb sa zmenil oproti rozpisu úhrady.")
         Next
      Next
      ' Overpayment lines may not be VAT and must pass the overpayment movement check.
      For Each polozka In rozclenenia.Where(Function(p) p.JePreplatokUhrady)
         If polozka.DPH Then Throw Chyba("preplatok nesmie byť súčasťou DPH.")
         OverPohybPreplatku(polozka.PohybClenenie, snimka.Prijem)
      Next

   End Sub

   ''' <summary>
   ''' Checks before a new-method row is deleted. The balance comes from the payment, the row, or
   ''' the snapshot's id, in that order.
   ''' </summary>
   Public Shared Sub OverVymaz(ByVal row As tPenaznyDennik)
      If row Is Nothing OrElse row.VerziaRozuctovaniaUhrady <> eJuVypocetRozuctovaniaUhrad.Novy OrElse row.IsDeleted Then Exit Sub
      Dim snimka = NacitajSnimku(row)
      Dim saldo = If(row.Uhrada?.Saldo, If(row.Saldo, row.Uow.GetObjectByKey(Of tSaldo)(snimka.SaldoOid)))
      If saldo Is Nothing Then Throw Chyba("pred zrušením úhrady musí byť dostupná história norritec.")
      ' Another payment with a later date blocks deletion. On the same date, a row with an equal
      ' or higher sequence, or no row at all, blocks it too. Example: this row 4 and another with
      ' 5 is refused, while another with 3 is allowed.
      For Each polozka In saldo.Polozky.Cast(Of tSaldoPol)().Where(Function(p) p.Typ <> eSaldoPolTyp.Predpis AndAlso
                                      Not p.IsDeleted AndAlso
                                      p.Oid <> snimka.UhradaOid AndAlso
                                      p.Uhrada <> 0)
         If polozka.Datum > snimka.Datum Then Throw Chyba("na úhradu nadväzujú ďalšie platby. Najskôr zrušte nadväzujúce úhrady alebo použite riadenú opravu.")
         If polozka.Datum = snimka.Datum Then
            Dim dalsiRiadok = row.Uow.GetObjectByKey(Of tPenaznyDennik)(If(polozka.OidPenaznyDennikPol <> Guid.Empty, polozka.OidPenaznyDennikPol, polozka.OidZdroj))
            If dalsiRiadok Is Nothing OrElse dalsiRiadok.PoradieUhradyJU >= row.PoradieUhradyJU Then Throw Chyba("na úhradu nadväzujú ďalšie platby v rovnaký deň.")
         End If
      Next
      OverPrava(row)
      ' The revision is raised because deleting the row changes the balance's history.
      saldo.ReviziaRozuctovaniaJU += 1L
   End Sub

   ''' <summary>
   ''' Applies the deletion checks to a payment line. Lines on balances without the new split, and
   ''' the amount-owed line, pass unchecked.
   ''' </summary>
   Public Shared Sub OverVymazUhrady(ByVal uhrada As tSaldoPol)
      If uhrada.Saldo Is Nothing OrElse
         Not uhrada.Saldo.NovyRozpisUhradJU OrElse
         uhrada.Typ = eSaldoPolTyp.Predpis Then Exit Sub
      Dim riadok = uhrada.Uow.GetObjectByKey(Of tPenaznyDennik)(If(uhrada.OidPenaznyDennikPol <> Guid.Empty, uhrada.OidPenaznyDennikPol, uhrada.OidZdroj))
      If riadok Is Nothing Then riadok = uhrada.Uow.GetObjectsToSave().Cast(Of Object)().OfType(Of tPenaznyDennik)().FirstOrDefault(Function(p) p.Uhrada Is uhrada)
      ' A new, unsaved payment that never got a row can be deleted freely.
      If riadok Is Nothing AndAlso uhrada.NovyZaznam Then Exit Sub
      If riadok Is Nothing Then Throw Chyba("pred výmazom úhrady musí byť dostupný jej riadok PD.")
      OverVymaz(riadok)
   End Sub

   ''' <summary>
   ''' Returns a row to the older method after unpairing: breakdown and snapshot are removed and the
   ''' mode fields get their default values. PripravCommit accepts this change only when the row's
   ''' previous payment is deleted.
   ''' </summary>
   Public Shared Sub ZrusRozpisPoOdparovani(ByVal row As tPenaznyDennik)
      If row.VerziaRozuctovaniaUhrady <> eJuVypocetRozuctovaniaUhrad.Novy Then Exit Sub

      Dim vypnutaLogika = row.AplikacnaLogikaVypnuta
      row.AplikacnaLogikaVypnuta = True

      Try
         row.Uow.Delete(row.Rozuctovanie)
         row.PreplatokUhrady = 0D
         row.RozpisUhradyJU = Nothing
         row.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Povodny
         row.PoradieRozuctovaniaUhrady = eJuPoradieRozuctovaniaUhrad.Pomerne
         row.SposobVypoctuDPH = eJuSposobVypoctuDPH.Standardny
         row.PoradieUhradyJU = 0
         row.PohybClenenie = Nothing
         row.VynulujPoliaDPH()
         row.UplatnenieDPH = eJuUplatnenieDPH.NieJeDPH
         row.Prepocet()
      Finally
         row.AplikacnaLogikaVypnuta = vypnutaLogika
      End Try
   End Sub

   ''' <summary>
   ''' For a new-method row the signed amount in the snapshot is returned; otherwise receipt, or
   ''' expense when receipt is zero.
   ''' </summary>
   Public Shared Function DajSumuPreSaldo(ByVal row As tPenaznyDennik) As Decimal

      If row.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then
         Return NacitajSnimku(row).Uhrada
      Else
         Return If(row.Prijem = 0, row.Vydaj, row.Prijem)
      End If

   End Function

   ''' <summary>
   ''' Runs before commit: it refuses stored failures and forbidden reversals, recomputes payments
   ''' whose amount or date changed and balances whose amount owed grew, then validates every
   ''' affected row. Returns True when anything involving the new split is present.
   ''' </summary>
   Public Shared Function PripravCommit(ByVal uow As UnitOfWorkEcoSun) As Boolean

      OverStavZapisu(uow)
      Dim chybneUhrady = uow.GetObjectsToSave().Cast(Of Object)().OfType(Of tSaldoPol)().
                             Where(Function(u) Not u.IsDeleted AndAlso
                                               Not String.IsNullOrEmpty(u.ChybaRozuctovaniaJU))
      ' The first payment that still holds an error message stops the commit.
      For Each chybnaUhrada In chybneUhrady
         Throw Chyba("úhrada nebola rozúčtovaná. Opravte príčinu a zopakujte párovanie alebo úhradu zrušte. " & chybnaUhrada.ChybaRozuctovaniaJU)
      Next

      Dim uowChanges = uow.GetObjectsToSave().Cast(Of Object)().Concat(uow.GetObjectsToDelete().Cast(Of Object)()).ToList()
      ' A deleted payment whose row still holds a new-method split blocks the commit; the row must
      ' be deleted or reverted along with it.
      For Each vymazanaUhrada In uowChanges.OfType(Of tSaldoPol)().
                                           Where(Function(p) p.IsDeleted AndAlso p.OidPenaznyDennikPol <> Guid.Empty)
         Dim rozpisaneRozuctovanie = uow.GetObjectByKey(Of tPenaznyDennik)(vymazanaUhrada.OidPenaznyDennikPol)
         If rozpisaneRozuctovanie IsNot Nothing AndAlso
            Not rozpisaneRozuctovanie.IsDeleted AndAlso
            rozpisaneRozuctovanie.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then _
            Throw Chyba("zrušenie úhrady musí zároveň zrušiť jej rozpis v PD.")
      Next
      ' An existing balance whose stored flag was True may not switch back to the older method.
      For Each pomocnaLogika In uowChanges.OfType(Of tSaldo)()
         If pomocnaLogika.NovyZaznam OrElse
            Not CBool(pomocnaLogika.GetOldValue("NovyRozpisUhradJU", False)) OrElse
            pomocnaLogika.NovyRozpisUhradJU Then Continue For
         Throw Chyba("saldo s novým rozpisom sa nesmie vrátiť na pôvodný algoritmus.")
      Next
      For Each row In uowChanges.OfType(Of tPenaznyDennik)().
                                               Where(Function(p) Not p.IsDeleted)
         ' A row whose stored version was new and is now older is accepted only when it has no
         ' payment now and its previous payment is deleted, which is the unpairing path.
         If row.NovyZaznam OrElse
            CInt(row.GetOldValue("VerziaRozuctovaniaUhrady", eJuVypocetRozuctovaniaUhrad.Povodny)) <> CInt(eJuVypocetRozuctovaniaUhrad.Novy) OrElse
            row.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then Continue For
         Dim staraUhrada = TryCast(row.GetOldValue("Uhrada", Nothing), tSaldoPol)
         If row.Uhrada IsNot Nothing OrElse staraUhrada Is Nothing OrElse Not staraUhrada.IsDeleted Then _
            Throw Chyba("verziu uloženého rozúčtovania nemožno prepísať ručne.")
      Next

      ' Payments on new-method balances whose amount or date differ from their row's snapshot are
      ' split again.
      For Each uhrada In uowChanges.OfType(Of tSaldoPol)().
                                    Where(Function(p) Not p.IsDeleted AndAlso
                                                      p.Typ <> eSaldoPolTyp.Predpis AndAlso
                                                      p.Saldo IsNot Nothing AndAlso
                                                      p.Saldo.NovyRozpisUhradJU)
         Dim row = uow.GetObjectByKey(Of tPenaznyDennik)(If(uhrada.OidPenaznyDennikPol <> Guid.Empty, uhrada.OidPenaznyDennikPol, uhrada.OidZdroj))
         If row Is Nothing Then row = uowChanges.OfType(Of tPenaznyDennik)().FirstOrDefault(Function(p) p.Uhrada Is uhrada)
         If row Is Nothing OrElse row.VerziaRozuctovaniaUhrady <> eJuVypocetRozuctovaniaUhrad.Novy Then Continue For
         Dim s = NacitajSnimku(row)
         If uhrada.Uhrada = s.Uhrada AndAlso uhrada.Datum = s.Datum Then Continue For
         Zapis(row, uhrada, uhrada.Saldo)
      Next

      ' Balances whose amount owed grew since loading are split again, so that overpayment already
      ' in history can be moved onto the new remainder.
      For Each saldo In uowChanges.OfType(Of tSaldo)().
                                   Where(Function(s) s.NovyRozpisUhradJU AndAlso
                                                     Not s.IsDeleted AndAlso
                                                     Not s.NovyZaznam AndAlso
                                                     s.Predpis > CDec(s.GetOldValue("Predpis", s.Predpis))).
                                   ToList()
         Dim novyDoklad = saldo.Polozky.Cast(Of tSaldoPol)().Where(
               Function(u)
                  Return u.Typ <> eSaldoPolTyp.Predpis AndAlso
                         Not u.IsDeleted AndAlso
                         u.Uhrada <> 0 AndAlso
                         (String.IsNullOrEmpty(u.RokZdroja) OrElse
                          u.RokZdroja = uow.AplikaciaDataEcoSun.Rok())
               End Function).
               Select(Function(u) New With {u, .r = uow.GetObjectByKey(Of tPenaznyDennik)(If(u.OidPenaznyDennikPol <> Guid.Empty, u.OidPenaznyDennikPol, u.OidZdroj))}).
               Where(Function(a) a.r IsNot Nothing AndAlso Not a.r.IsDeleted AndAlso a.r.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy).
               Select(Function(a) New With {.Uhrada = a.u, .Riadok = a.r}).ToList()
         ' Only when this year's new-method rows hold a positive total overpayment is there
         ' something to move.
         If novyDoklad.Sum(Function(x) NacitajSnimku(x.Riadok).Preplatok) <= 0 Then Continue For

         ' Writing the latest payment by date and sequence recomputes every later event and moves
         ' history overpayment as needed.
         Dim najnovsiaUhrada = novyDoklad.OrderBy(Function(x) x.Uhrada.Datum).ThenBy(Function(x) x.Riadok.PoradieUhradyJU).Last()
         Zapis(najnovsiaUhrada.Riadok, najnovsiaUhrada.Uhrada, saldo)
      Next

      ' Changes are read again because the Zapis calls above added and modified objects.
      uowChanges = uow.GetObjectsToSave().Cast(Of Object)().Concat(uow.GetObjectsToDelete().Cast(Of Object)()).ToList()
      ' Rows touched directly or through their breakdown lines, without duplicates.
      Dim rozpisovaneDoklady = uowChanges.OfType(Of tPenaznyDennik)().
                                          Concat(uowChanges.OfType(Of tPenaznyDennikRozuctovanie)().Select(Function(p) p.PenaznyDennik)).
                                          Where(Function(p) p IsNot Nothing AndAlso
                                                            Not p.IsDeleted AndAlso
                                                            p.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy).Distinct().ToList()
      For Each row In rozpisovaneDoklady
         OverRiadok(row)
      Next
      ' Every live payment on a new-method balance must have a new-method row, found among touched
      ' rows or through its link.
      For Each uhrada In uowChanges.OfType(Of tSaldoPol)().
                                    Where(Function(p) Not p.IsDeleted AndAlso
                                                      p.Typ <> eSaldoPolTyp.Predpis AndAlso
                                                      p.Saldo IsNot Nothing AndAlso
                                                      p.Saldo.NovyRozpisUhradJU)
         Dim row = rozpisovaneDoklady.FirstOrDefault(Function(p) p.Uhrada Is uhrada)
         If row Is Nothing AndAlso uhrada.OidPenaznyDennikPol <> Guid.Empty Then row = uow.GetObjectByKey(Of tPenaznyDennik)(uhrada.OidPenaznyDennikPol)
         If row Is Nothing OrElse row.IsDeleted OrElse
            row.VerziaRozuctovaniaUhrady <> eJuVypocetRozuctovaniaUhrad.Novy Then Throw Chyba("nová séria norritec vyžaduje doložený rozpis každej úhrady.")
         OverRiadok(row)
      Next
      ' Also validates this year's rows of every payment on changed new-method balances; rows from
      ' other years are skipped.
      For Each saldo In uowChanges.OfType(Of tSaldo)().
                                   Where(Function(s) s.NovyRozpisUhradJU AndAlso Not s.IsDeleted)
         For Each uhrada In saldo.Polozky.Cast(Of tSaldoPol)().
                                        Where(Function(p) p.Typ <> eSaldoPolTyp.Predpis AndAlso
                                                          Not p.IsDeleted AndAlso
                                                          p.OidPenaznyDennikPol <> Guid.Empty)
            If Not String.IsNullOrEmpty(uhrada.RokZdroja) AndAlso
               uhrada.RokZdroja <> uow.AplikaciaDataEcoSun.Rok() Then Continue For
            Dim riadok = uow.GetObjectByKey(Of tPenaznyDennik)(uhrada.OidPenaznyDennikPol)
            If riadok IsNot Nothing AndAlso
               riadok.VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then OverRiadok(riadok)
         Next
      Next

      Return rozpisovaneDoklady.Count > 0 OrElse uowChanges.OfType(Of tSaldo)().Any(Function(s) s.NovyRozpisUhradJU)

   End Function

   ''' <summary>
   ''' A calculation component extended with the level, rate id, movement id and note needed to
   ''' write it; the whole object is stored in the snapshot JSON.
   ''' </summary>
   Public Class Zlozka : Inherits RozpocetUhradyJU.Zlozka

      Public Property Hladina As eHladinaDPH
      Public Property SadzbaOid As Guid
      Public Property PohybOid As Guid
      Public Property Poznamka As String

   End Class

   ''' <summary>
   ''' The split stored on a row as JSON. Sumy holds signed per-component amounts, Preplatok is
   ''' signed (negative for a refund), and PevnaHistoria marks snapshots rewritten when history
   ''' overpayment was moved.
   ''' </summary>
   Public Class Snimka

      Public Property Verzia As Integer = 1
      Public Property SaldoOid As Guid
      Public Property UhradaOid As Guid
      Public Property Predpis As Decimal
      Public Property Datum As Date
      Public Property Poradie As eJuPoradieRozuctovaniaUhrad
      Public Property Uhrada As Decimal
      Public Property Zlozky As List(Of Zlozka)
      Public Property ZakladHistorie As Decimal()
      Public Property Sumy As Decimal()
      Public Property Preplatok As Decimal
      Public Property Prijem As Boolean
      Public Property PevnaHistoria As Boolean

   End Class

   ''' <summary>
   ''' One payment in the ordered processing: Snimka for new-method rows, StareSumy for older ones,
   ''' Poradie as tie-breaker, and VInomRoku blocking rewrites of rows from another year.
   ''' </summary>
   Private Class Udalost

      Public Uhrada As tSaldoPol
      Public Riadok As tPenaznyDennik
      Public Snimka As Snimka
      Public StareSumy() As Decimal
      Public Poradie As Long
      Public Datum As Date
      Public VInomRoku As Boolean

   End Class

   ''' <summary>
   ''' Everything resolved for one row before writing. Pohyby follows the component order with
   ''' Nothing for zero sums, Sadzby holds one rate per level, and PohybPreplatku is set only when
   ''' there is an overpayment.
   ''' </summary>
   Private Class PlanRiadku

      Public Udalost As Udalost
      Public Snimka As Snimka
      Public Pohyby() As tPohybCleneniePenaznyDennik
      Public PohybPreplatku As tPohybCleneniePenaznyDennik
      Public Sadzby As Dictionary(Of eHladinaDPH, tDphSadzba)

   End Class

End Class
