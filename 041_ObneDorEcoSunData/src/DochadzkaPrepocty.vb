' Recalculates attendance by pairing each worker's timestamped arrival and departure records per
' day into daily summary records (tDochadzkaSumar) and rolling those up into per-month records
' (tDochadzkaMesiac); it also fills each month's Fond from working days times a workload.
' SpracovanieDochadzky drives a run through a day loop and a worker loop, calling VytvorPary and
' PridajPar to form pairs, then VymazNadbytocneSumare and PrepocetMesiacov, in that order.
' PracovnikOid, Mesiac and SpracovaneSumare carry the run's scope and the touched summary keys
' between those steps. GenerujGlobalnyFond and GenerujFond compute Fond through PracovneDni, which
' counts Monday to Friday days minus holidays of the application year.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class DochadzkaPrepocty
    'spracuje dani pracovnici potom dni
    Private SpracovaneSumare As New List(Of Guid)
    Private uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Progress notification raised before the day loop, once per processed day, and around the
    ''' month recalculation.
    ''' </summary>
    Public Event Priebeh(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
    ''' <summary>
    ''' Scope of the last SpracovanieDochadzky call; PrepocetMesiacov reads these, so they must be
    ''' set by that call before it runs. Empty Guid or 0 means no restriction.
    ''' </summary>
    Private PracovnikOid As Guid = Guid.Empty
    Private Mesiac As Integer = 0
    ''' <summary>
    ''' Default multiplier per working day for Fond, used when a worker has no positive Uvazok of
    ''' their own and as the base for scaling global Fond values.
    ''' </summary>
    Public uvazok As Decimal = 8
    Private ReadOnly Property Rok As Integer
        Get
            Return uow.AplikaciaData.Rok
        End Get
    End Property

    Public Sub New(lUow As UnitOfWorkSun)
        uow = lUow
    End Sub

    ''' <summary>
    ''' Rebuilds daily summaries for one worker or all workers (empty Guid) and for one month or all
    ''' months (0), then prunes stale summaries and recomputes month totals.
    ''' </summary>
    Public Sub SpracovanieDochadzky(lPracovnikOid As Guid, lMesiac As Integer)
        PracovnikOid = lPracovnikOid
        Mesiac = lMesiac
        Dim Pary As List(Of DochadzkaPar) = Nothing
        Dim log As New System.Text.StringBuilder
        log.AppendLine("Spracovanie dochádzky")

        ' spracovanie
        Dim mdochazka = New XPQuery(Of tDochadzka)(uow)
        ' Distinct calendar days present anywhere in the attendance table, for every worker and
        ' year.
        Dim mdlist = (From a In mdochazka Order By a.Datum Group By a.DatumBezCasu Into g = Group Select DatumBezCasu).ToList

        'priprava vstupov pre spracovanie
        'rozpracovane kalendarove udaje ==================================================
        Dim msumar = uow.Query(Of tDochadzkaSumar)()
        Dim msumarlist = (From a In msumar Order By a.Datum Group By a.DatumBezCasu Into g = Group Select DatumBezCasu).ToList
        ' Days that have attendance and days that only have old summaries are both visited, so a
        ' day whose records were removed still has its summaries reused or later pruned.
        Dim dt = (mdlist.Concat(msumarlist)).Distinct.ToList
        If Mesiac > 0 Then
            ' smie sa uskutochnit prepocet len za mesiac
            dt = dt.Where(Function(x) x.Month = Mesiac).ToList
        End If
        ' Candidate workers are everyone who has at least one attendance record; a requested
        ' worker with no records leaves poso empty and the loops write nothing.
        Dim Pracovnici = (From a In mdochazka Select a.Pracovnik.Oid).Distinct.ToList
        Dim osoba = New XPQuery(Of tOsoba)(uow)
        Dim poso = (From p In osoba Where Pracovnici.Contains(p.Oid) Select p).ToList
        If Not lPracovnikOid.IsEmpty Then
            ' pracovnik
            poso = poso.Where(Function(xx) xx.Oid = PracovnikOid).ToList
        Else
            If poso.Count = 0 Then
                log.AppendLine("Chyba načítania zamestnancov z dochádzky!")
                Exit Sub
            End If
        End If


        'spracovanie jednotlivych dnov------------------------------------------------------------------------
        RaiseEvent Priebeh("Spracovanie dochádzky", "Nápočet dochádzky", dt.Count.ToString, -1, False, False)
        Dim i As Integer = 1
        For Each d In dt
            log.AppendLine("Dátum: " & d.ToShortDateString)
            RaiseEvent Priebeh($"{i}/{dt.Count} Dochádzka za {d.ToShortDateString}", String.Empty, dt.Count.ToString, i, True, False)
            i += 1

            ' Existing summaries for day d (GetDate compares only the date part); records for this
            ' day are taken from this collection below so old rows are rewritten rather than
            ' duplicated.
            Dim qs = New XPCollectionSun(Of tDochadzkaSumar)(uow, CriteriaOperator.Parse(String.Format("GetDate({0}) = ?", "Datum"), d.Date))
            qs.Recykluj(Nothing)

            For Each zam In poso
                Pary = New List(Of DochadzkaPar)
                log.AppendLine("Pracovník: " & zam.CeleMeno)
                ' vytiahnutie zaznamu dochadzky = Pracovnik a Datum a Mesiac
                Dim q = From a In mdochazka Order By a.Datum Where a.Datum.Day = d.Day And a.Datum.Month = d.Month And a.Pracovnik Is zam
                Dim zoznam = (From a In q Select a).ToList
                ' A day with a single record cannot form a pair and is skipped; an empty day
                ' passes here but fails the next check.
                If Not KontrolaDnesne(log, zoznam) Then
                    Continue For
                End If
                ' Exactly one main arrival and one main departure are required; interruption
                ' records (other Prerusenie types) are not counted here.
                Dim prichody = (From z In zoznam Where z.Druh = eDochadzkaDruh.Príchod And z.Prerusenie.Typ = eDochadzkaTyp.PrichodOdchod).ToList
                Dim odchody = (From z In zoznam Where z.Druh = eDochadzkaDruh.Odchod And z.Prerusenie.Typ = eDochadzkaTyp.PrichodOdchod).ToList
                If Not KontrolaPrichodOdchod(log, prichody, odchody) Then
                    Continue For
                End If
                VytvorPary(zoznam, Pary)
                ' Complete pairs are grouped by interruption kind, so two breaks of the same kind
                ' in one day produce one summary row with their hours summed.
                Dim pr = (From p In Pary Where p.Stav = eDochadzkaParStav.Komplet
                          Group By p.Prerusenie Into g = Group
                          Select Prerusenie,
                                 zapocitane = g.Sum(Function(x) x.HodinyZapocitane),
                                 hodiny = g.Sum(Function(x) x.Hodiny),
                                 mimo = g.Sum(Function(x) x.Mimo),
                                 odpracovane = g.Sum(Function(x) x.Odpracovane)).ToList
                ' One summary row per interruption kind. Example: arrival 7:00, departure 15:30,
                ' Vylúčené 12:00 to 13:00, Prerušenie 11:00 to 11:30 gives a main row with 7.0
                ' hours (8.5 − 1 − 0.5), a Vylúčené row with HodinyNezapocitane 1 and a Prerušenie
                ' row with HodinyZapocitane 0.5.
                For Each prerus In pr
                    Dim Zaznam As tDochadzkaSumar = CType(qs.DajRecyklovanyAleboNovy(Nothing), tDochadzkaSumar)
                    Zaznam.WriteLog = False
                    If Zaznam.Oid = Guid.Empty Then
                        Zaznam.Oid = Guid.NewGuid
                    End If
                    ' Clearing XPO's deferred-deletion marker revives a recycled summary that was
                    ' previously deleted.
                    Zaznam.SetMemberValue("GCRecord", Nothing)
                    ' Registering the key keeps this summary from being removed by
                    ' VymazNadbytocneSumare.
                    If Not SpracovaneSumare.Contains(Zaznam.Oid) Then
                        SpracovaneSumare.Add(Zaznam.Oid)
                    End If
                    Zaznam.Datum = d.Date
                    Zaznam.Pracovnik = zam
                    Zaznam.Prerusenie = prerus.Prerusenie
                    ' Main attendance stores worked time net of every interruption; excluded time
                    ' goes to HodinyNezapocitane only; off-site time counts as work; other
                    ' interruptions count as credited but not as work.
                    If prerus.Prerusenie.Typ = eDochadzkaTyp.PrichodOdchod Then
                        Zaznam.HodinyPraca = prerus.odpracovane
                        Zaznam.HodinyZapocitane = prerus.odpracovane
                        Zaznam.Hodiny = prerus.odpracovane
                    ElseIf prerus.Prerusenie.Typ = eDochadzkaTyp.Vylúčené Then
                        Zaznam.HodinyNezapocitane = prerus.zapocitane
                        Zaznam.Hodiny = prerus.zapocitane
                    ElseIf prerus.Prerusenie.Typ = eDochadzkaTyp.MimoPracovisko Then
                        Zaznam.HodinyPraca = prerus.zapocitane
                        Zaznam.HodinyZapocitane = prerus.zapocitane
                        Zaznam.Hodiny = prerus.zapocitane
                    Else
                        Zaznam.HodinyZapocitane = prerus.zapocitane
                        Zaznam.Hodiny = prerus.zapocitane
                    End If

                    ' naplnenie mesacneho sumara
                    Zaznam.MesacnySumar = (From m In uow.Query(Of tDochadzkaMesiac)() Where m.Pracovnik Is zam And m.Mesiac = Zaznam.Mesiac Select m).FirstOrDefault
                Next
                ' Committed per worker and day, so work done before a failure remains saved.
                uow.CommitChanges()
            Next
        Next
        ' Must run after all days are processed so that SpracovaneSumare is complete, and before
        ' PrepocetMesiacov so deleted summaries are not summed into month totals.
        VymazNadbytocneSumare(lPracovnikOid, lMesiac)
        RaiseEvent Priebeh("Prepočet dochádzky za mesiace", String.Empty, 1.ToString, -10, True, False)
        PrepocetMesiacov()
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

    ''' <summary>
    ''' Deletes summaries within the given worker and month scope that this instance did not write,
    ''' then commits.
    ''' </summary>
    Private Sub VymazNadbytocneSumare(lPracovnikOid As Guid, lMesiac As Integer)
        Dim spra = (From s In uow.Query(Of tDochadzkaSumar)() Select s)
        If lPracovnikOid.IsNotEmpty Then
            spra = spra.Where(Function(x) x.Pracovnik.Oid = lPracovnikOid)
        End If
        ' An Integer used as a condition, so any nonzero month filters by that month.
        If lMesiac Then
            spra = spra.Where(Function(x) x.Datum.Month = lMesiac)
        End If
        Dim oids As List(Of Guid) = (From x In spra Select x.Oid).ToList
        For Each oid In oids
            If Not SpracovaneSumare.Contains(oid) Then
                ' zmazanie nadbytocneho zaznamu
                Dim sum = uow.GetObjectByKey(Of tDochadzkaSumar)(oid)
                ' The summary may already be gone between the key query and this load; it is then
                ' skipped.
                If sum Is Nothing Then Continue For
                sum.Delete()
            End If
        Next
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Zeroes the in-scope month records, then sets totals from all summaries grouped by worker and
    ''' month, creating missing month records, and finally deletes in-scope month records that have
    ''' no Fond and no hours.
    ''' </summary>
    Private Sub PrepocetMesiacov()
        'doplnenie zaznamu pre pracovnika a mesiac
        Dim pm = (From m In New XPQuery(Of tDochadzkaMesiac)(uow) Select m)
        If PracovnikOid.IsNotEmpty Then
            pm = pm.Where(Function(x) x.Pracovnik.Oid = Me.PracovnikOid)
        End If
        If Mesiac Then
            pm = pm.Where(Function(x) x.Mesiac = Me.Mesiac)
        End If
        For Each m In pm
            m.HodinyPraca = 0
            m.HodinyZapocitane = 0
            m.HodinyNezapocitane = 0
        Next

        ' Loads every summary regardless of scope, so month records of other workers and months
        ' are also updated with current sums.
        Dim dsum = (New XPQuery(Of tDochadzkaSumar)(uow)).ToList
        Dim dum = (From d In dsum Group By d.Pracovnik, d.Mesiac Into g = Group
                   Select Pracovnik,
                          Mesiac,
                          HodinyPraca = g.Sum(Function(x) x.HodinyPraca),
                          HodinyZapocitane = g.Sum(Function(x) x.HodinyZapocitane),
                          HodinyNezapocitane = g.Sum(Function(x) x.HodinyNezapocitane)
                          ).ToList
        For Each d In dum
            ' Summaries without a worker have no month record to update.
            If d.Pracovnik Is Nothing Then Continue For
            Dim dm = (From m In New XPQuery(Of tDochadzkaMesiac)(uow) Where m.Mesiac = d.Mesiac And m.Pracovnik.Oid = d.Pracovnik.Oid Select m).FirstOrDefault
            If dm Is Nothing Then
                dm = New tDochadzkaMesiac(uow)
                dm.Pracovnik = d.Pracovnik
                dm.Mesiac = d.Mesiac
            End If
            dm.HodinyPraca = d.HodinyPraca
            dm.HodinyZapocitane = d.HodinyZapocitane
            dm.HodinyNezapocitane = d.HodinyNezapocitane
        Next

        'vymazanie neexistujucich zaznamov
        Dim lst As New List(Of tDochadzkaMesiac)
        ' Re-enumerating the query runs it again, reading the values set above.
        For Each a In pm
            ' A record is only removed when Fond and all three totals are zero, so months with a
            ' generated Fond survive even without attendance.
            If a.Fond = 0 And a.HodinyPraca = 0 And a.HodinyZapocitane = 0 And a.HodinyNezapocitane = 0 Then
                lst.Add(a)
            End If
        Next
        If lst.Count > 0 Then
            uow.Delete(lst)
        End If

        uow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Attaches one record to an open pair or starts a new pair. A main arrival always opens a
    ''' pair; an interruption arrival closes the earlier interruption departure of the same kind
    ''' (leave first, return later); a main departure closes an open main arrival made earlier.
    ''' </summary>
    Private Sub PridajPar(zaznam As tDochadzka, Pary As List(Of DochadzkaPar), DenPracovnik As List(Of tDochadzka))
        If zaznam.Druh = eDochadzkaDruh.Príchod Then
            If zaznam.Prerusenie.Typ = eDochadzkaTyp.PrichodOdchod Then
                ' priamo sa prida z k dnesnej datum
                PridajPar(zaznam, Nothing, Pary)
                Exit Sub
            End If
            ' The null-conditional comparisons yield Nothing for pairs without a departure, which
            ' the filter treats as no match.
            Dim par = (From p In Pary Where p.Odchod?.Datum < zaznam.Datum And p.Prichod Is Nothing And p.Odchod?.Prerusenie Is zaznam.Prerusenie).FirstOrDefault
            If par Is Nothing Then
                ' záznam s odchodom dnes pridaný nie je, len príchod
                PridajPar(zaznam, Nothing, Pary)
                Exit Sub
            End If
            ' príchod dnes existuje vytvorime par
            par.Prichod = zaznam
        Else
            Dim par As DochadzkaPar
            If zaznam.Prerusenie.Typ = eDochadzkaTyp.PrichodOdchod Then
                par = (From p In Pary Where p.Odchod Is Nothing And p.Prichod?.Datum < zaznam.Datum And p.Prichod?.Prerusenie Is zaznam.Prerusenie).FirstOrDefault
            Else
                ' For interruptions the search asks for an open pair whose arrival is later than
                ' this departure; records arrive here in time order.
                par = (From p In Pary Where p.Odchod Is Nothing And p.Prichod?.Datum > zaznam.Datum And p.Prichod?.Prerusenie Is zaznam.Prerusenie).FirstOrDefault
            End If
            If par Is Nothing Then
                PridajPar(Nothing, zaznam, Pary)
            Else
                par.Odchod = zaznam
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a pair with whichever end is given; the other stays Nothing, which Stav reports as
    ''' incomplete.
    ''' </summary>
    Private Sub PridajPar(prichod As tDochadzka, odchod As tDochadzka, pary As List(Of DochadzkaPar))
        Dim p = New DochadzkaPar
        p.Prichod = prichod
        p.Odchod = odchod
        pary.Add(p)
    End Sub


    ''' <summary>
    ''' Pairs are built in time order, then the first complete main pair receives the day's
    ''' interruption hours so its Odpracovane and HodinyZapocitane are net values.
    ''' </summary>
    Private Sub VytvorPary(DenPracovnik As List(Of tDochadzka), Pary As List(Of DochadzkaPar))
        For Each zaznam In (From x In DenPracovnik Order By x.Datum)
            ' Old service messages are cleared so only problems found in this run remain on the
            ' records.
            zaznam.ServisnaSprava = Nothing
            PridajPar(zaznam, Pary, DenPracovnik)
        Next

        Dim Kompl As DochadzkaPar = (From p In Pary Where p.Stav = eDochadzkaParStav.Komplet And p.Prerusenie.Typ = eDochadzkaTyp.PrichodOdchod Select p).FirstOrDefault
        If Kompl IsNot Nothing Then
            Dim Nezapocitane As Decimal = (From p In Pary Where p.Stav = eDochadzkaParStav.Komplet And p.Prerusenie.Typ = eDochadzkaTyp.Vylúčené).Sum(Function(x) x.Cas.TotalHours)
            ' Both Prerušenie and MimoPracovisko time is deducted from worked time; MimoPracovisko
            ' is also tracked separately in Mimo.
            Dim Zapocitane As Decimal = (From p In Pary Where p.Stav = eDochadzkaParStav.Komplet And (p.Prerusenie.Typ = eDochadzkaTyp.Prerušenie Or p.Prerusenie.Typ = eDochadzkaTyp.MimoPracovisko)).Sum(Function(x) x.Cas.TotalHours)
            Dim Mimo As Decimal = (From p In Pary Where p.Stav = eDochadzkaParStav.Komplet And p.Prerusenie.Typ = eDochadzkaTyp.MimoPracovisko).Sum(Function(x) x.Cas.TotalHours)
            Kompl.Nezapocitane = Nezapocitane
            Kompl.Zapocitane = Zapocitane
            Kompl.Mimo = Mimo
        End If
        ' Each incomplete pair writes "missing arrival" or "missing departure" onto its existing
        ' record.
        For Each p In Pary.Where(Function(x) Not x.Stav = eDochadzkaParStav.Komplet)
            p.NastavChybovuSpravu()
        Next
    End Sub

    ''' <summary>
    ''' Returns False for a day with exactly one record and logs that record's interruption name.
    ''' </summary>
    Private Function KontrolaDnesne(log As System.Text.StringBuilder, dnesne As List(Of tDochadzka)) As Boolean
        Dim b As Boolean = True
        If dnesne Is Nothing Then b = False
        If dnesne.Count = 1 Then
            log.AppendLine("Len jeden záznam dochádzky: " & dnesne(0).Prerusenie.Nazov)
            b = False
        End If
        Return b
    End Function

    ''' <summary>
    ''' Valid only with exactly one main arrival and one main departure; every failing condition is
    ''' logged before returning.
    ''' </summary>
    Private Function KontrolaPrichodOdchod(log As System.Text.StringBuilder, zaciatok As List(Of tDochadzka), koniec As List(Of tDochadzka)) As Boolean
        Dim b As Boolean = True
        If zaciatok.Count = 0 Then log.AppendLine("Chýba príchod") : b = False
        If zaciatok.Count > 1 Then log.AppendLine($"Neplatný počet príchodov: {zaciatok.Count.ToString}") : b = False
        If koniec.Count = 0 Then log.AppendLine("Chýba odchod") : b = False
        If koniec.Count > 1 Then log.AppendLine($"Neplatný počet odchodov: {koniec.Count.ToString}") : b = False
        Return b
    End Function


    ''' <summary>
    ''' Creates or fills the twelve global month records (no worker), setting Fond only where it is
    ''' still zero.
    ''' </summary>
    Public Sub GenerujGlobalnyFond()
        Me.GenerujFondCore(Nothing, Me.uvazok, True)
    End Sub

    ''' <summary>
    ''' Fills the worker's twelve month records. With global month records present, a month's Fond
    ''' is the global Fond rescaled to the worker's workload, e.g. global 160 with uvazok 8 and
    ''' worker Uvazok 6 gives 160 / 8 × 6 = 120; Me.uvazok must be nonzero here.
    ''' </summary>
    Public Sub GenerujFond(pracovnik As tOsoba)
        If pracovnik Is Nothing Then Exit Sub
        Dim lUvazok As Decimal = Me.uvazok

        If pracovnik.Uvazok > 0 Then
            lUvazok = pracovnik.Uvazok
            lUvazok = pracovnik.Uvazok
        End If
        Dim dq As XPQuery(Of tDochadzkaMesiac) = New XPQuery(Of tDochadzkaMesiac)(uow)
        Dim msll As List(Of tDochadzkaMesiac) = (From d In dq Where d.Pracovnik Is Nothing Select d).ToList
        If msll.Count = 0 Then
            Me.GenerujFondCore(pracovnik, lUvazok, False)
        Else
            ' pre kazdeho a mesiac sa vygeneruje mesacna sada
            For i As Integer = 1 To 12
                Dim msl As tDochadzkaMesiac = (From d In pracovnik.DochadzkaMesiac Where d.Mesiac = i Select d).FirstOrDefault
                Dim plg = (From d In msll Where d.Mesiac = i Select d).FirstOrDefault
                If msl Is Nothing Then
                    msl = New tDochadzkaMesiac(uow)
                    msl.Mesiac = i
                    msl.Pracovnik = pracovnik
                    pracovnik.DochadzkaMesiac.Add(msl)
                End If
                ' Without a global record for this month, Fond is counted directly from working
                ' days.
                If plg Is Nothing Then
                    msl.Fond = Me.PracovneDni(i) * lUvazok
                Else
                    msl.Fond = plg.Fond / Me.uvazok * lUvazok
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Finds or creates the record for each month 1 to 12 in either the global set (Pracovnik
    ''' Nothing) or the worker's collection.
    ''' </summary>
    Private Sub GenerujFondCore(pracovnik As tOsoba, uvazok As Decimal, globalny As Boolean)
        Dim msl As tDochadzkaMesiac
        Dim dq As IQueryable(Of tDochadzkaMesiac) = Nothing
        If globalny Then
            ' generuje iba pre Pracovnik.IsNull
            Dim dg As XPQuery(Of tDochadzkaMesiac) = New XPQuery(Of tDochadzkaMesiac)(uow)
            dq = From d In dg Where d.Pracovnik Is Nothing Select d
        Else
            ' pre pracovnika
            dq = pracovnik.DochadzkaMesiac.AsQueryable
        End If
        For i As Integer = 1 To 12
            msl = (From d In dq Where d.Mesiac = i Select d).FirstOrDefault
            If msl Is Nothing Then
                msl = New tDochadzkaMesiac(uow)
                msl.Mesiac = i
                msl.Pracovnik = pracovnik
                If pracovnik IsNot Nothing Then
                    pracovnik.DochadzkaMesiac.Add(msl)
                End If
            End If
            If globalny Then
                ' globalny  = ak uz existuje aktualny fond
                If msl.Fond = 0 Then msl.Fond = Me.PracovneDni(i) * uvazok
            Else
                ' pracovnikov sa vzdy prepise v default uvazok
                msl.Fond = Me.PracovneDni(i) * uvazok
            End If
        Next
    End Sub

    ''' <summary>
    ''' Holiday dates restricted to the application year, the same year PracovneDni uses.
    ''' </summary>
    Private Function DajSviatky() As Date()
        Dim lSvi = New XPQuery(Of tSviatok)(uow)
        Dim sv() = (From s In lSvi Where s.ObdobieRok = uow.AplikaciaData.Rok Select s.DatumSviatku).ToArray
        Return sv
    End Function

    ''' <summary>
    ''' Working days of a month in the application year, from its first to its last day; for
    ''' February this ends on the 28th or 29th.
    ''' </summary>
    Public Function PracovneDni(mesiac As Integer) As Integer
        Dim fd = New Date(Rok, mesiac, 1)
        Dim ld = fd.AddMonths(1).AddDays(-1)
        Return PracovneDni(fd, ld)
    End Function

    ''' <summary>
    ''' Counts Monday to Friday days in an inclusive date range, minus holidays. Each full week
    ''' removes two weekend days; the leftover days run from firstDay's weekday st to lastDay's
    ''' weekday ed, numbered Monday 1 to Sunday 7 and unwrapped past 7. Example: Friday to the
    ''' following Monday is 4 days, st 5, ed 8, Saturday and Sunday both fall inside, so 2 remain.
    ''' </summary>
    Public Function PracovneDni(firstDay As Date, lastDay As Date) As Integer
        firstDay = firstDay.Date
        lastDay = lastDay.Date
        Dim st As Integer, ed As Integer
        If lastDay < firstDay Then
            ' Times are dropped first, so a same-day range is valid and counts 1 day.
            Throw New ArgumentException("Incorrect last day " & lastDay)
        End If

        Dim span = lastDay - firstDay
        Dim DayCount As Integer = span.Days + 1
        Dim FullWeekCount As Integer = DayCount \ 7

        If DayCount > FullWeekCount * 7 Then
            st = firstDay.DayOfWeek
            ed = lastDay.DayOfWeek
            ' DayOfWeek gives Sunday as 0; mapping it to 7 keeps the weekend at 6 and 7 for the
            ' range tests.
            If st = 0 Then st = 7
            If ed = 0 Then ed = 7
            If ed < st Then ed += 7
            If st <= 6 And 7 <= ed Then
                DayCount -= 2
            ElseIf st <= 6 And 6 <= ed Then
                DayCount -= 1
            Else
                If st <= 7 And 7 <= ed Then DayCount -= 1
            End If
        End If
        DayCount -= (FullWeekCount + FullWeekCount)

        ' Each holiday date within the range lowers the count by one, whatever weekday it falls
        ' on.
        For Each s In DajSviatky()
            Dim d = s.Date
            If (firstDay <= d AndAlso d <= lastDay) Then
                DayCount -= 1
            End If
        Next
        Return DayCount
    End Function

    ''' <summary>
    ''' One arrival and departure pair of the same interruption kind; either end may be missing
    ''' while pairing is in progress.
    ''' </summary>
    Private Class DochadzkaPar
        Public Prichod As tDochadzka
        Public Odchod As tDochadzka
        Public Chyba As Boolean
        Public Sprava As String
        Public Nezapocitane As Decimal
        Public Zapocitane As Decimal
        ''' <summary>
        ''' Filled only on the first complete main pair of a day, by VytvorPary.
        ''' </summary>
        Public Mimo As Decimal
        Public ReadOnly Property Stav As eDochadzkaParStav
            Get
                If Prichod Is Nothing And Odchod Is Nothing Then Return eDochadzkaParStav.Nič
                If Prichod IsNot Nothing And Odchod IsNot Nothing Then Return eDochadzkaParStav.Komplet
                If Prichod Is Nothing Then Return eDochadzkaParStav.Odchod
                Return eDochadzkaParStav.Prichod
            End Get
        End Property
        ''' <summary>
        ''' Main attendance runs from arrival to departure; interruptions run from departure
        ''' (leaving) to arrival (returning). TimeSpan.MinValue marks an incomplete pair.
        ''' </summary>
        Public ReadOnly Property Cas As TimeSpan
            Get
                If Prichod IsNot Nothing And Odchod IsNot Nothing Then
                    If Prerusenie.Typ = eDochadzkaTyp.PrichodOdchod Then
                        Return Odchod.Datum.Subtract(Prichod.Datum)
                    Else
                        Return Prichod.Datum.Subtract(Odchod.Datum)
                    End If
                End If
                Return TimeSpan.MinValue
            End Get
        End Property
        Public ReadOnly Property Hodiny As Decimal
            Get
                ' Nothing in a Decimal property yields 0, so incomplete pairs contribute zero
                ' hours.
                If Cas = TimeSpan.MinValue Then Return Nothing
                Return Cas.TotalHours
            End Get
        End Property

        Public ReadOnly Property HodinyZapocitane As Decimal
            Get
                If Cas = TimeSpan.MinValue Then Return Nothing
                ' Excluded time is removed from credited hours; for main attendance this also
                ' includes Prerušenie and off-site time deducted by Odpracovane.
                Return Cas.TotalHours - Nezapocitane
            End Get
        End Property

        Public ReadOnly Property Odpracovane As Decimal
            Get
                If Cas = TimeSpan.MinValue Then Return Nothing
                Return Cas.TotalHours - Nezapocitane - Zapocitane
            End Get
        End Property
        ''' <summary>
        ''' The kind comes from whichever end is present, preferring the arrival.
        ''' </summary>
        Public ReadOnly Property Prerusenie As tDochadzkaPrerusenie
            Get
                If Prichod IsNot Nothing Then Return Prichod.Prerusenie
                If Odchod IsNot Nothing Then Return Odchod.Prerusenie
                Return Nothing
            End Get
        End Property
        Public ReadOnly Property ChybovaSprava As String
            Get
                If Prichod Is Nothing Then Return "Chýba príchod"
                If Odchod Is Nothing Then Return "Chýba odchod"
                Return Nothing
            End Get
        End Property
        ''' <summary>
        ''' Writes the current ChybovaSprava to both existing ends; on a complete pair this writes
        ''' Nothing.
        ''' </summary>
        Public Sub NastavChybovuSpravu()
            If Prichod IsNot Nothing Then Prichod.ServisnaSprava = ChybovaSprava
            If Odchod IsNot Nothing Then Odchod.ServisnaSprava = ChybovaSprava
        End Sub
    End Class

    ''' <summary>
    ''' Pair completeness: neither end, arrival only, departure only, or both.
    ''' </summary>
    Private Enum eDochadzkaParStav
        Nič
        Prichod
        Odchod
        Komplet
    End Enum

End Class
