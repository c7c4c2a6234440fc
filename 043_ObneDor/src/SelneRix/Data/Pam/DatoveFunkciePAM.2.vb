' Builds the monthly short-time work report records for the period selected in the application
' data, using attendance and payroll data. Attendance days with ordered leave are first summed per
' employment and calendar week. Weeks that pass a 10% check are then rolled up into one record per
' employment, enriched with payroll figures. The result is written as persistent report records.
' Unlocked reports for the period are deleted and committed before recalculation, and everything
' runs on the caller's unit of work, which is committed twice.
Imports System.Collections.Generic
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Xml.Serialization
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace SelneRix.Data.Pam
Partial Public Class DatoveFunkciePAM
    Implements IDisposable


#Region " Spracovanie vykazu kurzu "

    ''' <summary>
    ''' The unit of work supplies both the period and the session. It is committed once after the
    ''' old reports are deleted and once at the end, so a failure in between leaves the period with
    ''' its unlocked reports already removed.
    ''' </summary>
    Public Shared Sub NaplnVykazKurzArbeit(ByRef in_Uow As UnitOfWorkSun)
        ' Month and year of the processing period; every query below is filtered by this pair.
        Dim Mesiac As Integer = in_Uow.AplikaciaData.ROT.Obdobie
        Dim Rok As Integer = in_Uow.AplikaciaData.ROT.AppRok.Rok

        Dim qPP = New XPQuery(Of tPamPracovnyPomer)(in_Uow)
        ' A snapshot of all employments, with start and end dates, used to look up each attendance
        ' row's employment in memory.
        Dim l_neplaticiLst = (From pp In qPP Select New ZoznamPP With {.Oid = pp.Oid, .Zaciatok = pp.Zaciatok, .Koniec = pp.Koniec, .Cislo = pp.Cislo}).ToList ' vsetky

        Dim qKa = New XPQuery(Of tPamDochadzka)(in_Uow)
        ' Only days with a nonzero planned fund and some ordered leave (either leave field)
        ' qualify. Ordering by employment and date keeps each week's day breakdown in date order.
        Dim q = From ka In qKa Order By ka.PracPomer.Oid, ka.Datum Where ka.Mesiac = Mesiac And ka.Rok = Rok And ka.PlanovanyFond <> 0 And (ka.NariadVolnoKurzArbeit <> 0 Or ka.NariadVolnoKurzArbeit80 <> 0)
        ' The leave hours of a day are the sum of both ordered-leave fields, for example 3 + 5 =
        ' 8.
        Dim zoznamKalendar = (From ka In q Select New HodinyKurzArbeit With {.PracPomer = ka.PracPomer.Oid, .Datum = ka.Datum, .PlanHodin = ka.PlanovanyFond, .PocHodin = ka.NariadVolnoKurzArbeit80 + ka.NariadVolnoKurzArbeit}).ToList 'Kalendarne dni

        Dim l_tyzdnePomKurzArbeit = New Dictionary(Of Guid, Dictionary(Of Integer, TyzdneKurz)) ' Hod.kurz v tyzdni 

        ' vymazanie existujucich vykazov pred samotnym vypoctom
        Dim l_existVykaz = New XPCollectionSun(Of tPamVykazKurzArbeit)(in_Uow, CriteriaOperator.Parse(String.Format("{0}<>? And {1}=? And {2}=?", "Zamok", "Mesiac", "Rok"), True, Mesiac, Rok))
        If Not IsNothing(l_existVykaz) Then
            in_Uow.Delete(l_existVykaz)
            in_Uow.CommitChanges()
        End If

        If Not IsNothing(zoznamKalendar) AndAlso zoznamKalendar.Count > 0 Then '
            Dim lh As TyzdneKurz = Nothing ' tyzdne kurznej arbeit
            For Each hk In zoznamKalendar
                Dim pp = l_neplaticiLst.Find(Function(x) x.Oid = hk.PracPomer)
                If IsNothing(pp) Then
                    If pp.Zaciatok > hk.Datum.AddMonths(-1) Then
                        Continue For
                    End If
                End If

                ' Days are grouped by the week number this helper returns for the date.
                Dim l_tyzdenKalendar As Integer = DataSpolFun.DajCisloTyzdna(hk.Datum, 1, 1)
                lh = New TyzdneKurz With {.PracPomer = hk.PracPomer, .Tyzden = l_tyzdenKalendar, .PlanHodin = hk.PlanHodin, .HodinKurz = hk.PocHodin, .DniKurz = 1}

                ' Two-level map, employment then week. The first day of a week creates the entry
                ' with one day. Each later day adds its planned hours, leave hours and one more
                ' day.
                If l_tyzdnePomKurzArbeit.ContainsKey(hk.PracPomer) Then
                    If Not l_tyzdnePomKurzArbeit(hk.PracPomer).ContainsKey(l_tyzdenKalendar) Then ' pridanie do dict 
                        l_tyzdnePomKurzArbeit(hk.PracPomer).Add(l_tyzdenKalendar, lh)
                    Else ' nastavenie uz existujuceho
                        Dim l_tkExist = l_tyzdnePomKurzArbeit(hk.PracPomer)(l_tyzdenKalendar)
                        l_tkExist.PlanHodin += hk.PlanHodin
                        l_tkExist.HodinKurz += hk.PocHodin
                        l_tkExist.DniKurz += 1
                        ' The entry is stored back so the change holds even if TyzdneKurz is a
                        ' value type.
                        l_tyzdnePomKurzArbeit(hk.PracPomer)(l_tyzdenKalendar) = l_tkExist
                    End If
                Else
                    Dim lt = New Dictionary(Of Integer, TyzdneKurz) From {{l_tyzdenKalendar, lh}}
                    l_tyzdnePomKurzArbeit.Add(hk.PracPomer, lt)
                End If

                ' Appends "day(hours)" to the week's breakdown. Days 3 and 4 with 4 and 8 hours
                ' give "3(4),4(8)".
                Dim l_tt = l_tyzdnePomKurzArbeit(hk.PracPomer)(l_tyzdenKalendar)
                If Not String.IsNullOrEmpty(l_tt.Obmedzenia) Then l_tt.Obmedzenia += ","
                l_tt.Obmedzenia += hk.Datum.Day.ToString & "(" & hk.PocHodin & ")"
                l_tyzdnePomKurzArbeit(hk.PracPomer)(l_tyzdenKalendar) = l_tt
            Next
        End If

        Dim l_Vydavok As MzdyVypocet = Nothing ' výplatné pásky - zoznam odpracovanych hodin a priemernych naherad
        Dim l_tk As TyzdneKurz = Nothing ' Data pre jeden tyzden
        Dim l_zoznamVykazKurzArbeit = New Dictionary(Of Guid, PamVykazKurzArbeit) ' format jedneho zaznamu
        Dim l_VykazKurzArbeit As PamVykazKurzArbeit = Nothing ' format kurzu arbeit
        ' Worked hours and average earnings for compensation, taken from this period's payroll
        ' results.
        Dim l_zoznamMzdy As List(Of MzdyVypocet) = (From m In New XPQuery(Of tPamMzdyVypocet)(in_Uow) Where m.Mesiac = Mesiac And m.Rok = Rok Select New MzdyVypocet With {.PracPomer = m.PracPomer.Oid, .OdpracovaneHodiny = m.OdpracovaneHodiny, .PriemerNaNahrady = m.PriemerNaNahradu}).ToList
        ' Payroll items with code M4174 for the period, grouped per employment with their amounts
        ' summed into one paid compensation value.
        Dim l_zoznamMzdyPol As List(Of MzdyVypocetPol) = (From p In New XPCollectionSun(Of tPamMzdyVypocetPolozky)(in_Uow, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And ({2}.{3}=? Or {4}.{5}=?)", "Mesiac", "Rok", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), Mesiac, Rok, "M4174", "M4174"))
                                                          Order By p.PracovnyPomer.Oid
                                                          Group By p.PracovnyPomer.Oid Into g = Group Select New MzdyVypocetPol With {.PracovnyPomer = g.First.PracovnyPomer.Oid, .MzdovaPolozka = g.First.MzdovaPolozka, .Ciastka = g.Sum(Function(s) s.Ciastka)}).ToList

        For Each l_pp In l_tyzdnePomKurzArbeit.Keys
            For Each l_Tyzden In l_tyzdnePomKurzArbeit(l_pp).Keys
                l_tk = l_tyzdnePomKurzArbeit(l_pp)(l_Tyzden)
                ' Weeks with neither planned nor leave hours add nothing to the report.
                If l_tk.HodinKurz = 0 And l_tk.PlanHodin = 0 Then Continue For

                ' Nastavit obmedzenia 10% z ponuky
                Dim l_10perMove As Boolean = True
                ' A week counts toward the restriction hours only if leave reaches at least 10% of
                ' planned hours. With 40 planned hours, 3 leave hours fail (4 > 3) and 4 pass.
                If l_tk.PlanHodin * 0.1 > l_tk.HodinKurz Then l_10perMove = False

                l_VykazKurzArbeit = New PamVykazKurzArbeit() With {.PracovnyPomer = l_pp, .Mesiac = Mesiac, .Rok = Rok}
                l_Vydavok = l_zoznamMzdy.Find(Function(x) x.PracPomer = l_pp)
                ' Payroll values stay at their defaults when the employment has no payroll result
                ' for the period.
                If Not IsNothing(l_Vydavok) Then
                    l_VykazKurzArbeit.PocetHodOdpracovanych = l_Vydavok.OdpracovaneHodiny ' z vyplatnej pasky
                    l_VykazKurzArbeit.PriemernyHodZarobok = l_Vydavok.PriemerNaNahrady
                    Dim l_vr = l_zoznamMzdyPol.Find(Function(x) x.PracovnyPomer = l_pp)
                    If Not IsNothing(l_vr) Then l_VykazKurzArbeit.VyplatenaNahrada = l_vr.Ciastka
                End If

                If l_10perMove Then
                    l_VykazKurzArbeit.PocetHodObmedzenia = l_tk.HodinKurz
                    l_VykazKurzArbeit.ObmedzeniaRozpis = l_tk.Obmedzenia
                Else
                    l_VykazKurzArbeit.PocetHodObmedzenia = 0
                    l_VykazKurzArbeit.ObmedzeniaRozpis = String.Empty
                End If
                ' Obstacle hours and days are always counted, whether or not the week passed the
                ' 10% check.
                l_VykazKurzArbeit.PocetHodPrekazky = l_tk.HodinKurz
                l_VykazKurzArbeit.PocetDniPrekazky = l_tk.DniKurz

                ' The first week of an employment is stored as is. Later weeks add their hours and
                ' days, and their breakdown only when they pass the check.
                If l_zoznamVykazKurzArbeit.ContainsKey(l_pp) Then
                    Dim l_ka = l_zoznamVykazKurzArbeit(l_pp)
                    If l_10perMove Then
                        l_ka.PocetHodObmedzenia += l_VykazKurzArbeit.PocetHodObmedzenia
                        l_ka.ObmedzeniaRozpis += "," & l_VykazKurzArbeit.ObmedzeniaRozpis
                    End If
                    l_ka.PocetHodPrekazky += l_VykazKurzArbeit.PocetHodPrekazky
                    l_ka.PocetDniPrekazky += l_VykazKurzArbeit.PocetDniPrekazky
                    l_zoznamVykazKurzArbeit(l_pp) = l_ka
                Else
                    l_zoznamVykazKurzArbeit.Add(l_pp, l_VykazKurzArbeit)
                End If
            Next
        Next

        ' nastavenie posledenj 10% obmedzenia
        Dim l_zapisVykaz As PamVykazKurzArbeit = Nothing
        Dim l_vykazDb As tPamVykazKurzArbeit = Nothing
        Dim l_pracPomer As tPamPracovnyPomer = Nothing

        For Each l_ppOid In l_zoznamVykazKurzArbeit.Keys
            l_pracPomer = in_Uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), l_ppOid))
            If l_pracPomer Is Nothing Then Continue For

            l_zapisVykaz = l_zoznamVykazKurzArbeit(l_ppOid)
            ' Employments whose weeks all failed the 10% check get no report record.
            If l_zapisVykaz.PocetHodObmedzenia = 0 Then Continue For

            ' Locked reports survived the earlier deletion, so this lookup can find them.
            l_vykazDb = in_Uow.FindObject(Of tPamVykazKurzArbeit)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracovnyPomer", "Mesiac", "Rok"), l_ppOid, Mesiac, Rok))
            If l_vykazDb Is Nothing Then l_vykazDb = New tPamVykazKurzArbeit(in_Uow) With {.PracovnyPomer = l_pracPomer, .Mesiac = Mesiac, .Rok = Rok, .Zamok = False}
            ' Locked reports are left unchanged. New records start unlocked, so they are always
            ' filled.
            If l_vykazDb.Zamok = True Then Continue For

            ' Copies the aggregated values onto the persistent record. They are saved by the
            ' commit that follows the loop.
            l_vykazDb.PocetHodOdpracovanych = l_zapisVykaz.PocetHodOdpracovanych
            l_vykazDb.PriemernyHodZarobok = l_zapisVykaz.PriemernyHodZarobok
            l_vykazDb.PocetHodObmedzenia = l_zapisVykaz.PocetHodObmedzenia
            l_vykazDb.PocetHodPrekazky = l_zapisVykaz.PocetHodPrekazky
            l_vykazDb.VyplatenaNahrada = l_zapisVykaz.VyplatenaNahrada
            l_vykazDb.PocetDniPrekazky = l_zapisVykaz.PocetDniPrekazky
            l_vykazDb.ObmedzeniaRozpis = l_zapisVykaz.ObmedzeniaRozpis
        Next

        ' ulozenie do DB
        in_Uow.CommitChanges()
    End Sub


#End Region

End Class
End Namespace
