' Loads financial data for the analytics: balance records of the permitted ledger agendas up to
' the filter's end date, their payment movements in batches, and a movement count per balance.
' Each balance then computes its figures, and liquidity data is added afterwards. The totals
' dictionary, keyed by balance Oid, links the first view to the later batches and to the final
' Spocitaj calls, so these steps must run in this order. Every view load goes through
' NacitajViewAsync, which turns the callback-based XPView load into an awaitable task and checks
' the cancellation token around it.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Threading

Partial Public NotInheritable Class FenrevelAnalytikaNacitanie

    Private Shared Async Function NacitajFinancieAsync(UnitOfWork As UnitOfWorkEcoSun, Filter As FenrevelAnalytikaFilter, Data As FenrevelAnalytikaData, Token As CancellationToken) As Task
        Dim AppData = CType(UnitOfWork.AplikaciaData, AplikaciaDataEcosun)
        Dim AllowedAgendas = PovoleneSaldoAgendy(AppData)
        ' With no permitted agendas the In criteria would match nothing, so the load fails early
        ' with an access error instead of returning empty financials.
        If AllowedAgendas.Count = 0 Then Throw New UnauthorizedAccessException("Pre finančné prehľady nemáte dostupné saldo agendy.")
        Dim BalanceTotals = New Dictionary(Of Guid, Tuple(Of Decimal, Decimal, Decimal))
        ' Adding one day to the date part and using a strict less-than includes every record of
        ' the end day, whatever its time; for an end date of 31.3 the bound is 1.4 00:00.
        Dim Criteria = CriteriaOperator.And(New InOperator("Agenda", AllowedAgendas), CriteriaOperator.Parse("Typ In (-1,1) And Datum < ?", Filter.DatumDo.Date.AddDays(1)))
        Using BalanceView = View(UnitOfWork, GetType(tSaldo), Criteria)
            For Each ColumnName As String In New String() {"Oid", "Organizacia.Oid", "Organizacia.Nazov", "HS.Oid", "HS.Cislo", "Typ", "Agenda", "CisloDokladu", "Datum", "DatumSplatnosti", "Predpis", "Uhrada", "Rozdiel", "OidZdroj", "RokZdroja"}
                Pole(BalanceView, ColumnName, Nothing)
            Next
            Await NacitajViewAsync(BalanceView, Token)
            For Each Record As ViewRecord In BalanceView
                Dim BalanceOid = ReadGuid(Record, "Oid")
                Dim CurrentBalance = New FenrevelAnalytikaSaldo With {.Oid = BalanceOid, .PartnerKluc = ReadGuid(Record, "Organizacia.Oid").ToString, .Partner = ReadString(Record, "Organizacia.Nazov"), .StrediskoOid = ReadGuid(Record, "HS.Oid"), .Stredisko = ReadString(Record, "HS.Cislo"), .Typ = CInt(Record("Typ")), .Agenda = CInt(Record("Agenda")), .Cislo = ReadString(Record, "CisloDokladu"), .Datum = CDate(Record("Datum")), .Rok = AppData.ROT.AppRok.Rok, .ZdrojOid = ReadGuid(Record, "OidZdroj"), .ZdrojRok = ReadString(Record, "RokZdroja")}
                ' The due date is set only when the column holds a real date; null, DBNull and
                ' dates in year 1900 or earlier leave Splatnost unset.
                If Record("DatumSplatnosti") IsNot Nothing AndAlso Record("DatumSplatnosti") IsNot DBNull.Value AndAlso CDate(Record("DatumSplatnosti")).Year > 1900 Then CurrentBalance.Splatnost = CDate(Record("DatumSplatnosti")).Date
                Data.Norritec.Add(CurrentBalance)
                ' Keeps the stored prescribed, paid and difference amounts per balance; its keys
                ' drive the movement batches, and its values feed the final Spocitaj call.
                BalanceTotals(BalanceOid) = Tuple.Create(DecimalPole(Record, "Predpis"), DecimalPole(Record, "Uhrada"), DecimalPole(Record, "Rozdiel"))
            Next
        End Using
        Dim BalanceOids = BalanceTotals.Keys.ToArray
        ' Oids are queried 500 at a time to keep the In list bounded; 1200 balances give offsets
        ' 0, 500 and 1000, with 200 in the last batch. With no balances the loop does not run.
        For BatchOffset = 0 To BalanceOids.Length - 1 Step 500
            Using PaymentView = View(UnitOfWork, GetType(tSaldoPol), New InOperator("Saldo.Oid", BalanceOids.Skip(BatchOffset).Take(500)))
                For Each PaymentColumnName As String In New String() {"Oid", "Saldo.Oid", "Datum", "Predpis", "Uhrada", "Rozdiel", "FormaUhrady", "Typ", "Zakazka.Oid", "Zakazka.Cislo"}
                    Pole(PaymentView, PaymentColumnName, Nothing)
                Next
                Await NacitajViewAsync(PaymentView, Token)
                For Each PaymentRecord As ViewRecord In PaymentView
                    Data.SaldoPohyby.Add(New FenrevelAnalytikaSaldoPohyb With {.Oid = ReadGuid(PaymentRecord, "Oid"), .SaldoOid = ReadGuid(PaymentRecord, "Saldo.Oid"), .Datum = CDate(PaymentRecord("Datum")), .Predpis = DecimalPole(PaymentRecord, "Predpis"), .Uhrada = DecimalPole(PaymentRecord, "Uhrada"), .Rozdiel = DecimalPole(PaymentRecord, "Rozdiel"), .Forma = CInt(PaymentRecord("FormaUhrady")), .Typ = CInt(PaymentRecord("Typ")), .ZakazkaOid = ReadGuid(PaymentRecord, "Zakazka.Oid"), .Zakazka = ReadString(PaymentRecord, "Zakazka.Cislo")})
                    ' The limit is checked after each added movement, so loading stops as soon as
                    ' the total across all batches exceeds MaxPoloziek.
                    If Data.SaldoPohyby.Count > MaxPoloziek Then Throw New InvalidOperationException("Saldo má viac ako 500 000 dostupných pohybov.")
                Next
            End Using
        Next
        Dim MovementCounts = New Dictionary(Of Guid, Integer)
        For CountOffset = 0 To BalanceOids.Length - 1 Step 500
            Using CountView = New XPView(UnitOfWork, GetType(tSaldoPol))
                ' Counts only movements that have no GCRecord and whose parent balance has none;
                ' the grouped Saldo property yields one row per balance.
                CountView.Criteria = CriteriaOperator.And(New InOperator("Saldo.Oid", BalanceOids.Skip(CountOffset).Take(500)), CriteriaOperator.Parse("GCRecord Is Null And Saldo.GCRecord Is Null"))
                CountView.Properties.Add(New ViewProperty("Saldo", SortDirection.None, "Saldo.Oid", True, True))
                Pole(CountView, "Pocet", "Count()")
                Await NacitajViewAsync(CountView, Token)
                For Each CountRecord As ViewRecord In CountView
                    MovementCounts(ReadGuid(CountRecord, "Saldo")) = CInt(CountRecord("Pocet"))
                Next
            End Using
        Next
        Dim MovementsByBalance = Data.SaldoPohyby.ToLookup(Function(p) p.SaldoOid)
        For Each BalanceItem In Data.Norritec
            Dim BalanceTotalsItem = BalanceTotals(BalanceItem.Oid)
            ' The last argument is true only when the counted movements equal the loaded ones for
            ' this balance; a balance absent from the counts passes false. The lookup gives an
            ' empty sequence for a balance without movements.
            BalanceItem.Spocitaj(MovementsByBalance(BalanceItem.Oid), Filter.DatumDo, Today, BalanceTotalsItem.Item1, BalanceTotalsItem.Item2, BalanceTotalsItem.Item3, MovementCounts.ContainsKey(BalanceItem.Oid) AndAlso MovementCounts(BalanceItem.Oid) = MovementsByBalance(BalanceItem.Oid).Count)
        Next
        Await NacitajLikvidituAsync(UnitOfWork, Filter.DatumDo.Date, Data, Token)
        Data.FinancieNacitane = True
        Data.FinancieDatum = Filter.DatumDo.Date
        ' Warns unless both agendas 1 and -1 are permitted, since the figures then cover only part
        ' of the ledger.
        If Not AllowedAgendas.Contains(1) OrElse Not AllowedAgendas.Contains(-1) Then Data.Upozornenia.Add("Finančné údaje obsahujú iba povolené saldo agendy; nejde o úplný firemný peňažný tok.")
    End Function

    Private Shared Async Function NacitajViewAsync(View2 As XPView, Token As CancellationToken) As Task
        Dim Callback As New LoadCompletion
        Token.ThrowIfCancellationRequested()
        ' Continuations run asynchronously, so code after the await does not run inline inside the
        ' load callback.
        Callback.Completion = New TaskCompletionSource(Of Boolean)(TaskCreationOptions.RunContinuationsAsynchronously)
        Dim LoadStarted = View2.LoadAsync(AddressOf Callback.OnLoaded)
        ' When LoadAsync reports that the load did not start, the task is completed at once so the
        ' await cannot wait forever.
        If Not LoadStarted Then Callback.Completion.TrySetResult(True)
        Await Callback.Completion.Task
        ' The token is not passed to the load itself, so cancellation is observed only before
        ' starting and after completion.
        Token.ThrowIfCancellationRequested()
    End Function
End Class
