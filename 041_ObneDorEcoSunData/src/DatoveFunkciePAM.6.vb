' Rebuilds the monthly short-time work report records for the period set in the unit of work's
' application data. Attendance rows with planned hours and ordered time off are first grouped per
' employment and calendar week. Each week then goes through a threshold check and is summed into
' one summary per employment, with worked hours, average earnings and paid compensation taken from
' that month's payroll results. The summaries are written to tPamVykazKurzArbeit. The existing
' unlocked records of the period are deleted and committed before the rebuild, and all new values
' are saved by one final commit.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkciePAM
    Inherits FunkciePamEcosun
    Implements IDisposable


#Region "Funkcie Kurz Arbeit, Obmedzenia"


    ''' <summary>
    ''' Month and year come from the unit of work's application data, and every query below filters
    ''' on them, so the caller must set the period before calling.
    ''' </summary>
    Public Shared Sub NaplnVykazKurzArbeit(ByRef in_Uow As ObneDor.Fw.Data.UnitOfWorkSun)
        Dim LocalMesiac As Integer = in_Uow.AplikaciaData.ROT.Obdobie
        Dim LocalRok As Integer = in_Uow.AplikaciaData.ROT.AppRok.Rok


        ' Loads every employment into memory, without a period filter, so that attendance rows can
        ' be checked against it by Oid.
        Dim LocalZoznamPP As List(Of ZoznamPP) = (From pp In New XPQuery(Of tPamPracovnyPomer)(in_Uow)
                                    Select New ZoznamPP With {
                                        .Oid = pp.Oid,
                                        .Zaciatok = pp.Zaciatok,
                                        .Koniec = pp.Koniec.Value,
                                        .Cislo = pp.Cislo
                                            }).ToList

        ' Keeps only days that have planned hours and time off of either kind, and adds the two
        ' kinds into one daily figure. Sorting by employment and then date keeps each week's day
        ' list in date order.
        Dim LocalHodinyKa As List(Of HodinyKurzArbeit) = (From ka In New XPQuery(Of tPamDochadzka)(in_Uow)
                                    Order By ka.PracPomer.Oid, ka.Datum
                                    Where ka.Mesiac = LocalMesiac And ka.Rok = LocalRok And ka.PlanovanyFond <> Decimal.Zero And (ka.NariadVolnoKurzArbeit <> Decimal.Zero Or ka.NariadVolnoKurzArbeit80 <> Decimal.Zero)
                                    Select New HodinyKurzArbeit With {
                                        .PracPomer = ka.PracPomer.Oid,
                                        .Datum = ka.Datum, .PlanHodin = ka.PlanovanyFond,
                                        .PocHodin = ka.NariadVolnoKurzArbeit80 + ka.NariadVolnoKurzArbeit
                                            }).ToList

        ' Keyed by employment Oid, then by week number, giving one running total per employment
        ' and week.
        Dim LocalTyzdneKurz As New Dictionary(Of Guid, Dictionary(Of Integer, TyzdneKurz))

        ' rusim existujuci zoznam
        Dim LocalSesVykaz As XPCollectionSun(Of tPamVykazKurzArbeit) = New XPCollectionSun(Of tPamVykazKurzArbeit)(in_Uow, CriteriaOperator.Parse($"{NameOf(tPamVykazKurzArbeit.Zamok)}<>? And {NameOf(tPamVykazKurzArbeit.Mesiac)}=? And {NameOf(tPamVykazKurzArbeit.Rok)}=?", True, LocalMesiac, LocalRok))
        If Not IsNothing(LocalSesVykaz) Then
            ' Unlocked records of the period are removed and committed first, so an employment
            ' that no longer qualifies is left with no record. Locked records stay and are later
            ' left unchanged.
            in_Uow.Delete(LocalSesVykaz)
            in_Uow.CommitChanges()
        End If


        ' pocet kusov, cislo tyzdna
        If LocalHodinyKa IsNot Nothing AndAlso LocalHodinyKa.Count > 0 Then
            ' Holds the entry for the current day and is replaced on every pass of the loop.
            Dim PriesvihKurzTyzdne As New TyzdneKurz

            For Each LocalHodKa As HodinyKurzArbeit In LocalHodinyKa

                Dim ExistjePP As ZoznamPP = LocalZoznamPP.Find(Function(p) p.Oid = LocalHodKa.PracPomer)
                If IsNothing(ExistjePP) AndAlso ExistjePP.Zaciatok > LocalHodKa.Datum.AddMonths(-1) Then Continue For

                ' Days that fall in the same week get the same number and are merged into one
                ' entry.
                Dim LocalCisloTyzdna As Integer = DataSpolFun.DajCisloTyzdna(LocalHodKa.Datum, 1, 1)

                ' A single day starts a week entry with one day, its planned hours and its
                ' time-off hours.
                PriesvihKurzTyzdne = New TyzdneKurz With {
                    .PracPomer = LocalHodKa.PracPomer,
                    .Tyzden = LocalCisloTyzdna,
                    .PlanHodin = LocalHodKa.PlanHodin,
                    .HodinKurz = LocalHodKa.PocHodin,
                    .DniKurz = 1
                }

                ' hodinove nastavenia cez tyzdne
                If LocalTyzdneKurz.ContainsKey(LocalHodKa.PracPomer) Then

                    ' This is the employment's first day in a new week, so the day's own entry
                    ' becomes the week's total.
                    If Not LocalTyzdneKurz(LocalHodKa.PracPomer).ContainsKey(LocalCisloTyzdna) Then
                        LocalTyzdneKurz(LocalHodKa.PracPomer).Add(LocalCisloTyzdna, PriesvihKurzTyzdne)
                    Else
                        ' The entry is read, changed and stored back, so the update holds whether
                        ' TyzdneKurz is a structure or a class. For example, days with 8 planned
                        ' and 4 off, then 8 planned and 2 off, give 16 planned, 6 off and 2 days.
                        Dim LocalTyzdenUprava As TyzdneKurz = LocalTyzdneKurz(LocalHodKa.PracPomer)(LocalCisloTyzdna)
                        LocalTyzdenUprava.PlanHodin += LocalHodKa.PlanHodin
                        LocalTyzdenUprava.HodinKurz += LocalHodKa.PocHodin
                        LocalTyzdenUprava.DniKurz += 1
                        LocalTyzdneKurz(LocalHodKa.PracPomer)(LocalCisloTyzdna) = LocalTyzdenUprava
                    End If
                Else
                    Dim LocalTyzdeneKurzZamestnanca As New Dictionary(Of Integer, TyzdneKurz) From {{LocalCisloTyzdna, PriesvihKurzTyzdne}}
                    LocalTyzdneKurz.Add(LocalHodKa.PracPomer, LocalTyzdeneKurzZamestnanca)
                End If

                ' Adds "day(hours)" to the week's breakdown, separated by commas. For example, the
                ' 3rd and 4th of the month give "3(...),4(...)".
                Dim LocalTyzdenRozpis As TyzdneKurz = LocalTyzdneKurz(LocalHodKa.PracPomer)(LocalCisloTyzdna)
                If Not String.IsNullOrEmpty(LocalTyzdenRozpis.Obmedzenia) Then
                    LocalTyzdenRozpis.Obmedzenia += ","
                End If
                LocalTyzdenRozpis.Obmedzenia += $"{LocalHodKa.Datum.Day.ToString}({LocalHodKa.PocHodin})"
                LocalTyzdneKurz(LocalHodKa.PracPomer)(LocalCisloTyzdna) = LocalTyzdenRozpis
            Next


        End If


        'mzdovy vypocet hod odpracovane (vyrata aj prekazky 80% kurz arbeit)
        Dim PrevodMzdyVypocet As New MzdyVypocet

        ' rozpis Kurz arbeit tyzden
        Dim PrevodTyzdneKurz As New TyzdneKurz

        ' kurz arbeit sumar
        Dim PrevodPamVykazKurzArbeit As New PamVykazKurzArbeit

        ' dictionary kurz arbeit cele
        Dim LocalPamVykazKurzArbeit As New Dictionary(Of Guid, PamVykazKurzArbeit)

        ' zoznam mzdovych vypoctov hodiny odpracovane, podkladova baz pre prem hodinovku
        Dim LocalMzdyVypocty As List(Of MzdyVypocet) = (From m In New XPQuery(Of tPamMzdyVypocet)(in_Uow)
                                    Where m.Mesiac = LocalMesiac And m.Rok = LocalRok
                                    Select New MzdyVypocet With {
                                            .PracPomer = m.PracPomer.Oid,
                                            .OdpracovaneHodiny = m.OdpracovaneHodiny,
                                            .PriemerNaNahrady = m.PriemerNaNahradu
                                            }).ToList

        ' vyplatene nahrady v mzdovom vypocte
        Dim LocalMzdyVypocetPol As New XPCollectionSun(Of tPamMzdyVypocetPolozky)(in_Uow, CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And ({NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tPamMzdovaPolozka.Kod)}=? Or {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tPamMzdovaPolozka.Kod)}=?)", LocalMesiac, LocalRok, "M4174", "M4174"))

        ' Groups the compensation payroll items per employment and sums their amounts. The item
        ' reference is taken from the group's first row.
        Dim LocalMzdyVypocetPolGrouping As List(Of MzdyVypocetPol) = (From p In LocalMzdyVypocetPol
                                                                      Order By p.PracovnyPomer.Oid
                                                                      Group p By Oid = p.PracovnyPomer.Oid Into g = Group
                            Select New MzdyVypocetPol With {
                            .PracovnyPomer = g.First.PracovnyPomer.Oid,
                            .MzdovaPolozka = g.First.MzdovaPolozka,
                                .Ciastka = g.Sum(Function(s) s.Ciastka)
                            }).ToList


        ' Turns each employment's weekly totals into a single summary for the month.
        For Each TyzkurzPP As Guid In LocalTyzdneKurz.Keys

            For Each Tyzkurz As Integer In LocalTyzdneKurz(TyzkurzPP).Keys

                PrevodTyzdneKurz = LocalTyzdneKurz(TyzkurzPP)(Tyzkurz)
                ' preskakujeme, ak nie je ziadna kurz arbeit nastavena
                If PrevodTyzdneKurz.HodinKurz = Decimal.Zero AndAlso PrevodTyzdneKurz.PlanHodin = Decimal.Zero Then Continue For

                ' preskakujeme ak je plan hodin < 80%
                Dim JeSplnena80percent As Boolean = True
                ' A week passes unless its time-off hours are below a tenth of its planned hours.
                ' For example, 40 planned and 3 off gives 4 > 3, so the week fails; 40 planned and
                ' 10 off passes.
                If CDbl(PrevodTyzdneKurz.PlanHodin) * 0.1 > CDbl(PrevodTyzdneKurz.HodinKurz) Then JeSplnena80percent = False

                ' sumar prekazky, kurz arbeit
                PrevodPamVykazKurzArbeit = New PamVykazKurzArbeit With {
                    .PracovnyPomer = TyzkurzPP,
                    .Mesiac = LocalMesiac,
                    .Rok = LocalRok
                }

                ' vkladanie mzdoveho vypoctu, odpracovane hodiny
                PrevodMzdyVypocet = LocalMzdyVypocty.Find(Function(m) m.PracPomer = TyzkurzPP)
                ' If an employment has no payroll result, its worked hours, average earnings and
                ' paid compensation keep their default values.
                If Not IsNothing(PrevodMzdyVypocet) Then
                    PrevodPamVykazKurzArbeit.PocetHodOdpracovanych = PrevodMzdyVypocet.OdpracovaneHodiny
                    PrevodPamVykazKurzArbeit.PriemernyHodZarobok = PrevodMzdyVypocet.PriemerNaNahrady

                    ' nahrady zo mzdove, vyplatana nahrada
                    Dim PrevodMzdvyposPolNah As MzdyVypocetPol = LocalMzdyVypocetPolGrouping.Find(Function(s) s.PracovnyPomer = TyzkurzPP)

                    If Not IsNothing(PrevodMzdvyposPolNah) Then PrevodPamVykazKurzArbeit.VyplatenaNahrada = PrevodMzdvyposPolNah.Ciastka
                End If

                ' Only passing weeks add to the curtailment hours and the day breakdown. Every
                ' week adds to the obstacle hours and days. For example, a passing week with 10
                ' hours and a failing week with 2 hours give 10 curtailment hours and 12 obstacle
                ' hours.
                If JeSplnena80percent Then
                    PrevodPamVykazKurzArbeit.PocetHodObmedzenia = PrevodTyzdneKurz.HodinKurz
                    PrevodPamVykazKurzArbeit.ObmedzeniaRozpis = PrevodTyzdneKurz.Obmedzenia
                Else
                    PrevodPamVykazKurzArbeit.PocetHodObmedzenia = Decimal.Zero
                    PrevodPamVykazKurzArbeit.ObmedzeniaRozpis = String.Empty
                End If
                PrevodPamVykazKurzArbeit.PocetHodPrekazky = PrevodTyzdneKurz.HodinKurz
                PrevodPamVykazKurzArbeit.PocetDniPrekazky = PrevodTyzdneKurz.DniKurz


                'zapisujeme do dictionary /podkladove data ktore treba zapisat
                If LocalPamVykazKurzArbeit.ContainsKey(TyzkurzPP) Then

                    ' Later weeks add only their counts and breakdown. Worked hours, average
                    ' earnings and paid compensation stay as set by the employment's first week.
                    Dim LocalVykazUprava As PamVykazKurzArbeit = LocalPamVykazKurzArbeit(TyzkurzPP)
                    If JeSplnena80percent Then
                        LocalVykazUprava.PocetHodObmedzenia += PrevodPamVykazKurzArbeit.PocetHodObmedzenia
                        LocalVykazUprava.ObmedzeniaRozpis += $",{PrevodPamVykazKurzArbeit.ObmedzeniaRozpis}"
                    End If
                    LocalVykazUprava.PocetHodPrekazky += PrevodPamVykazKurzArbeit.PocetHodPrekazky
                    LocalVykazUprava.PocetDniPrekazky += PrevodPamVykazKurzArbeit.PocetDniPrekazky
                    LocalPamVykazKurzArbeit(TyzkurzPP) = LocalVykazUprava

                Else
                    ' The employment's first week creates the summary entry, including the payroll
                    ' values.
                    LocalPamVykazKurzArbeit.Add(TyzkurzPP, PrevodPamVykazKurzArbeit)

                End If

            Next
        Next

        ' zapis do databazy
        Dim PrevodZdrojPamVykazKurzArbeit As PamVykazKurzArbeit = Nothing
        Dim PrevodVykazKurzArbeit As tPamVykazKurzArbeit = Nothing
        Dim PrevodPamPracovnyPomer As tPamPracovnyPomer = Nothing

        ' Write phase: each summary is stored on the matching report record of the period.
        For Each PracPomerGuid As Guid In LocalPamVykazKurzArbeit.Keys

            ' Summaries whose employment can no longer be loaded are skipped.
            PrevodPamPracovnyPomer = in_Uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Oid)}=?", PracPomerGuid))

            If PrevodPamPracovnyPomer Is Nothing Then Continue For

            PrevodZdrojPamVykazKurzArbeit = LocalPamVykazKurzArbeit(PracPomerGuid)

            ' An employment with no passing week gets no record written.
            If PrevodZdrojPamVykazKurzArbeit.PocetHodObmedzenia = Decimal.Zero Then Continue For

            ' After the earlier delete, a record found here for this period is normally a locked
            ' one.
            PrevodVykazKurzArbeit = in_Uow.FindObject(Of tPamVykazKurzArbeit)(CriteriaOperator.Parse($"{NameOf(tPamVykazKurzArbeit.PracovnyPomer)}=? And {NameOf(tPamVykazKurzArbeit.Mesiac)}=? And {NameOf(tPamVykazKurzArbeit.Rok)}=?", PracPomerGuid, LocalMesiac, LocalRok))

            ' A new unlocked record is created inside the unit of work and is saved by the final
            ' commit.
            If PrevodVykazKurzArbeit Is Nothing Then PrevodVykazKurzArbeit = New tPamVykazKurzArbeit(in_Uow) With {
                .PracovnyPomer = PrevodPamPracovnyPomer,
                .Mesiac = LocalMesiac,
                .Rok = LocalRok,
                .Zamok = False
            }

            ' Locked records keep their stored values.
            If PrevodVykazKurzArbeit.Zamok Then Continue For

            ' Every summary field is copied over, so a reused record holds no values from an
            ' earlier run.
            PrevodVykazKurzArbeit.PocetHodOdpracovanych = PrevodZdrojPamVykazKurzArbeit.PocetHodOdpracovanych
            PrevodVykazKurzArbeit.PriemernyHodZarobok = PrevodZdrojPamVykazKurzArbeit.PriemernyHodZarobok
            PrevodVykazKurzArbeit.PocetHodObmedzenia = PrevodZdrojPamVykazKurzArbeit.PocetHodObmedzenia
            PrevodVykazKurzArbeit.PocetHodPrekazky = PrevodZdrojPamVykazKurzArbeit.PocetHodPrekazky
            PrevodVykazKurzArbeit.VyplatenaNahrada = PrevodZdrojPamVykazKurzArbeit.VyplatenaNahrada
            PrevodVykazKurzArbeit.PocetDniPrekazky = PrevodZdrojPamVykazKurzArbeit.PocetDniPrekazky
            PrevodVykazKurzArbeit.ObmedzeniaRozpis = PrevodZdrojPamVykazKurzArbeit.ObmedzeniaRozpis

        Next

        ' Saves all records created or updated in the write phase in one commit.
        in_Uow.CommitChanges()


    End Sub

#End Region

End Class
