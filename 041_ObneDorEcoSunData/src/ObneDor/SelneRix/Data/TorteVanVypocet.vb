' Static helpers for a box-mode production workflow, with no shared state. They decide whether the
' mode is on, map a timestamp to a working day and a shift, and compute shift end times. They also
' sum report rows: Sucty builds per-workplace TOTAL rows per shift, and SuctyOddelenia then sums
' such TOTAL rows (those with a workplace id) into one department row per shift. For a production
' plan, BaleniePlanu and Balenie resolve its packaging into a whole number of pieces by walking
' the unit-conversion chain. ChybaVyrobkuPrePlan runs the same checks and turns their exceptions
' into a message, with an empty string meaning valid or mode off.
Imports ObneDor.EcoSun.Data
Namespace Global.ObneDor.EcoSun.Data
Public NotInheritable Class TorteVanVypocet
    ''' <summary>
    ''' The mode is on only when the application data is present and both flags are set. Nothing
    ''' yields False rather than an exception.
    ''' </summary>
    Public Shared Function Zapnuty(ade As AplikaciaDataSelnerix) As Boolean
        Return ade IsNot Nothing AndAlso
               ade.SpolocneAppDataSelneRix.BangJoo AndAlso
               ade.Nastavenia.GlobalOasis.BjKrabicovyRezim
    End Function

    Public Shared Function PracovnyDen(cas As DateTime) As DateTime
        ' Shifts back six hours so early-morning times count toward the previous day. For example,
        ' 02:30 on the 5th gives the 4th, while 06:00 on the 5th gives the 5th.
        Return cas.AddHours(-6).Date
    End Function

    Public Shared Function MozeTlacit(stav As TorteVanStavCyklu, pracovnyDen As DateTime, aktualnyDen As DateTime,
                                      rucneOpakovanie As Boolean) As Boolean
        ' A manual retry always allows printing. Otherwise printing needs the Bez_tlace state and
        ' a working day equal to the current day, compared by date only.
        Return rucneOpakovanie OrElse (stav = TorteVanStavCyklu.Bez_tlace AndAlso pracovnyDen.Date = aktualnyDen.Date)
    End Function

    Public Shared Function Smena(cas As DateTime, dvojzmenka As Boolean) As eTypZmeny
        ' In two-shift mode 06:00–17:59 is Ranná and every other hour is Poobedná, so there is
        ' never a Nočná shift.
        If dvojzmenka Then
            Return If(cas.Hour >= 6 AndAlso cas.Hour < 18, eTypZmeny.Ranná, eTypZmeny.Poobedná)
        End If

        ' In three-shift mode, hours 22 through 05 fall through to Nočná, including the hours
        ' after midnight.
        If cas.Hour >= 6 AndAlso cas.Hour < 14 Then Return eTypZmeny.Ranná
        If cas.Hour >= 14 AndAlso cas.Hour < 22 Then Return eTypZmeny.Poobedná
        Return eTypZmeny.Nočná
    End Function

    Public Shared Function TrvanieSmeny(dvojzmenka As Boolean) As Integer
        ' Shift length in minutes: 12 hours for two shifts, 8 hours for three.
        Return If(dvojzmenka, 720, 480)
    End Function

    Public Shared Function KoniecSmeny(den As Date, smena As eTypZmeny, dvojzmenka As Boolean) As DateTime
        ' The enum's integer value serves as the shift index. It must be 0–1 with two shifts or
        ' 0–2 with three, otherwise the method throws.
        Dim ordinal As Integer = CInt(smena)
        If ordinal < 0 OrElse ordinal >= If(dvojzmenka, 2, 3) Then
            Throw New InvalidOperationException("Neplatná smena.")
        End If

        ' Index 1 in three-shift mode gives 06:00 + 2×480 min = 22:00 on the same date. Index 2
        ' gives 06:00 on the next date.
        Return den.Date.AddHours(6).AddMinutes((ordinal + 1) * TrvanieSmeny(dvojzmenka))
    End Function

    Public Shared Function SuctyOddelenia(riadky As IEnumerable(Of TorteVanRiadok)) As List(Of TorteVanRiadok)
        ' Only TOTAL rows with a workplace id count, and they are grouped by shift regardless of
        ' workplace. A missing Uptime counts as 0. LossTime stays Nothing unless every row in the
        ' group has it, so a partial sum is never shown as complete.
        Return riadky _
            .Where(Function(r) r.Produkt = "TOTAL" AndAlso r.PracoviskoOid <> Guid.Empty) _
            .GroupBy(Function(r) r.Smena) _
            .Select(Function(g) New TorteVanRiadok With {
                .Pracovisko = "TOTAL oddelenie",
                .Produkt = "TOTAL",
                .Smena = g.Key,
                .Datum = g.First().Datum,
                .Good = g.Sum(Function(r) r.Good),
                .NG = g.Sum(Function(r) r.NG),
                .Boxes = g.Sum(Function(r) r.Boxes),
                .GoodKorekcia = g.Sum(Function(r) r.GoodKorekcia),
                .NGKorekcia = g.Sum(Function(r) r.NGKorekcia),
                .Uptime = g.Sum(Function(r) r.Uptime.GetValueOrDefault()),
                .LossTime = If(g.All(Function(r) r.LossTime.HasValue),
                               CType(g.Sum(Function(r) r.LossTime.GetValueOrDefault()), Integer?),
                               Nothing)
            }) _
            .ToList()
    End Function

    Public Shared Function Chybovost(good As Integer, ng As Integer) As Decimal
        ' Negative counts throw. A zero total returns 0 instead of dividing by zero. For example,
        ' good 95 and ng 5 give 5/100 = 0.05.
        If good < 0 OrElse ng < 0 Then Throw New InvalidOperationException("Výsledné množstvo nesmie byť záporné.")
        Dim gross As Decimal = CDec(good) + CDec(ng)
        Return If(gross = 0D, 0D, CDec(ng) / gross)
    End Function

    Public Shared Function Sucty(riadky As IEnumerable(Of TorteVanRiadok)) As List(Of TorteVanRiadok)
        Dim vys As New List(Of TorteVanRiadok)
        ' The Key fields make the anonymous-type grouping compare by workplace id and shift
        ' values. Date, names and machine come from the group's first row. Uptime is that row's
        ' CasovyZaklad, not a sum.
        For Each g In riadky.GroupBy(Function(r) New With {Key r.PracoviskoOid, Key r.Smena})
            Dim prve = g.First()
            vys.Add(New TorteVanRiadok With {
                .Datum = prve.Datum,
                .PracoviskoOid = prve.PracoviskoOid,
                .Pracovisko = prve.Pracovisko,
                .Stroj = prve.Stroj,
                .Produkt = "TOTAL",
                .Smena = prve.Smena,
                .Good = g.Sum(Function(r) r.Good),
                .NG = g.Sum(Function(r) r.NG),
                .Boxes = g.Sum(Function(r) r.Boxes),
                .GoodKorekcia = g.Sum(Function(r) r.GoodKorekcia),
                .NGKorekcia = g.Sum(Function(r) r.NGKorekcia),
                .Uptime = prve.CasovyZaklad,
                .LossTime = If(g.All(Function(r) r.LossTime.HasValue),
                                CType(g.Sum(Function(r) r.LossTime.GetValueOrDefault()), Integer?),
                                Nothing)
            })
        Next

        Return vys
    End Function

    Public Shared Function SkladResinu(ade As AplikaciaDataSelnerix) As String
        Dim sklad As String = ade.Nastavenia.GlobalOasis.BjResinSkladCislo
        ' A blank or whitespace-only setting falls back to "8". Otherwise the trimmed value is
        ' returned.
        Return If(String.IsNullOrWhiteSpace(sklad), "8", sklad.Trim())
    End Function

    Public Shared Function ChybaVyrobkuPrePlan(plan As tBjPlanVyroby) As String
        ' A null plan passes Nothing to Zapnuty, which returns False, so the result is empty and
        ' no validation runs.
        If Not Zapnuty(TryCast(plan?.oAplikaciaData, AplikaciaDataSelnerix)) Then Return String.Empty

        Dim vyrobok As tKatalog = plan.Vyrobok?.Katalog
        If vyrobok Is Nothing Then Return "Výrobok nemá katalógovú kartu."
        If vyrobok.MJ Is Nothing Then Return "Výrobok nemá základnú MJ."
        If Not String.Equals(vyrobok.MJ.Kod, "ks", StringComparison.OrdinalIgnoreCase) Then
            Return "V krabicovom režime musí byť základná MJ výrobku ks."
        End If

        ' Counts non-deleted Balenie units. With several of them, the plan must name one
        ' explicitly in BjBalenie.
        Dim balenia As List(Of tMjPV) = vyrobok.VsetkyMJ _
            .Cast(Of tMjPV)() _
            .Where(Function(mj) Not mj.IsDeleted AndAlso mj.Typ = eTypMJ.Balenie) _
            .ToList()
        If balenia.Count = 0 Then Return "Výrobok musí mať v katalógu zadaný aspoň jeden záznam typu Balenie."
        If balenia.Count > 1 AndAlso plan.BjBalenie Is Nothing Then
            Return "Výrobok má viac balení. Vyberte konkrétne balenie pre tento plán."
        End If

        ' BaleniePlanu performs the remaining ownership and conversion-chain checks. An
        ' OverflowException raised while multiplying decimal factors gets its own message.
        Try
            BaleniePlanu(plan)
        Catch ex As InvalidOperationException
            Return "Neplatné balenie výrobku: " & ex.Message
        Catch ex As OverflowException
            Return "Prepočet balenia výrobku je príliš veľký. Balenie musí predstavovať kladný celý počet kusov."
        End Try

        Return String.Empty
    End Function

    Public Shared Function BaleniePlanu(plan As tBjPlanVyroby) As Integer
        Dim vyrobok As tKatalog = plan?.Vyrobok?.Katalog
        If vyrobok Is Nothing Then Throw New InvalidOperationException("Výrobok nemá katalógovú kartu.")

        ' An explicit choice on the plan wins. Otherwise exactly one non-deleted Balenie unit must
        ' exist, and zero or several units throw.
        Dim mjBalenia As tMjPV = plan.BjBalenie
        If mjBalenia Is Nothing Then
            Dim baleniaVyrobku As List(Of tMjPV) = vyrobok.VsetkyMJ _
                .Cast(Of tMjPV)() _
                .Where(Function(mj) Not mj.IsDeleted AndAlso mj.Typ = eTypMJ.Balenie) _
                .ToList()
            If baleniaVyrobku.Count <> 1 Then Throw New InvalidOperationException("Vyberte konkrétne balenie pre tento plán.")
            mjBalenia = baleniaVyrobku(0)
        End If

        ' The chosen package must not be deleted and must belong to the plan's product, matched by
        ' Oid.
        If mjBalenia.IsDeleted OrElse mjBalenia.Katalog Is Nothing OrElse mjBalenia.Katalog.Oid <> vyrobok.Oid Then
            Throw New InvalidOperationException("Balenie plánu nepatrí vybranému výrobku.")
        End If

        Return Balenie(mjBalenia)
    End Function

    Public Shared Function Balenie(vybraneBalenie As tMjPV) As Integer
        If vybraneBalenie Is Nothing OrElse vybraneBalenie.Typ <> eTypMJ.Balenie Then Throw New InvalidOperationException("Vyberte balenie výrobku.")

        Dim vyrobok As tKatalog = vybraneBalenie.Katalog
        If vyrobok Is Nothing OrElse vyrobok.MJ Is Nothing Then Throw New InvalidOperationException("Výrobok nemá základnú MJ.")
        If Not String.Equals(vyrobok.MJ.Kod, "ks", StringComparison.OrdinalIgnoreCase) Then
            Throw New InvalidOperationException("Základná MJ výrobku musí byť ks.")
        End If

        ' Follows the conversion chain from the package unit toward the product's base unit,
        ' multiplying or dividing by each step's constant. For example, box = 10 × carton and
        ' carton = 12 × ks give 120. The set of visited Oids stops cycles.
        Dim viditeleMozneOid As New HashSet(Of Guid)()
        Dim celkovyPocetKusov As Decimal = 1D
        Dim prepocetAktualnehoKroku As tMjPV = vybraneBalenie
        Do
            ' Each step must be unvisited, have a unit and have a positive constant, which keeps
            ' the product positive and rules out division by zero.
            If Not viditeleMozneOid.Add(prepocetAktualnehoKroku.Oid) OrElse
               prepocetAktualnehoKroku.MJ Is Nothing OrElse
               prepocetAktualnehoKroku.Konstanta <= 0D Then
                Throw New InvalidOperationException("Neplatný alebo cyklický prepočet balenia.")
            End If

            If prepocetAktualnehoKroku.Funkcia = eFunkciaMJ.Krát Then
                celkovyPocetKusov *= prepocetAktualnehoKroku.Konstanta
            ElseIf prepocetAktualnehoKroku.Funkcia = eFunkciaMJ.Deleno Then
                celkovyPocetKusov /= prepocetAktualnehoKroku.Konstanta
            Else
                Throw New InvalidOperationException("Neznáma funkcia prepočtu balenia.")
            End If

            If prepocetAktualnehoKroku.ReferencnaMJ Is Nothing Then
                Throw New InvalidOperationException("Prepočet balenia nie je ukončený základnou MJ.")
            End If

            ' The walk ends when a step refers to the product's base unit.
            If prepocetAktualnehoKroku.ReferencnaMJ.Oid = vyrobok.MJ.Oid Then
                Exit Do
            End If

            Dim dalsieMjOid As Guid = prepocetAktualnehoKroku.ReferencnaMJ.Oid
            ' The next step is the product's unit entry whose MJ equals the reference. Zero or
            ' several matches throw.
            Dim dalsieMoznedMj As List(Of tMjPV) = vyrobok.VsetkyMJ.Cast(Of tMjPV)().Where(Function(x) x.MJ IsNot Nothing AndAlso x.MJ.Oid = dalsieMjOid).ToList()
            If dalsieMoznedMj.Count <> 1 Then Throw New InvalidOperationException("Referenčná MJ balenia nie je jednoznačná.")
            prepocetAktualnehoKroku = dalsieMoznedMj(0)
        Loop

        ' The result must be a positive whole number that fits in Integer. For example, 10 ÷ 4 =
        ' 2.5 is rejected.
        If celkovyPocetKusov <= 0D OrElse celkovyPocetKusov <> Decimal.Truncate(celkovyPocetKusov) OrElse celkovyPocetKusov > Integer.MaxValue Then
            Throw New InvalidOperationException("Balenie musí predstavovať kladný celý počet kusov.")
        End If

        Return CInt(celkovyPocetKusov)
    End Function

End Class
End Namespace
