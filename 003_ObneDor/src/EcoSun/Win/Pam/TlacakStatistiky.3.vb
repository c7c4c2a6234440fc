' Builds several personnel statistics when the calculate button is clicked, choosing the branch
' from the statistic type selected in BEnumGridLookUpEditTypStatistiky. Every branch reads payroll
' results through the unit of work Uow. It uses tPamMzdyVypocet for per-contract monthly totals
' and tPamMzdyVypocetPolozky for single payroll item amounts, mostly through aggregate Evaluate
' calls filtered by year, month range, employment-kind code and item code. The results go to one
' of three places: persistent tTlacakPam records, the report row objects lRiadokVykazu and
' lPamPracUNP, or directly into calc edits on the form. The branches also use members of the
' partial class that are not in this file, such as ZistiPoctyZamestnancov, SucinSkratenychUvazkov
' and DoplnCriteriaPreDoplnkovyKod. The monthly loops overwrite the shared date fields
' lDatumZaciatok and lDatumKoniec. All branches except Stavebna_491 wrap their work between
' Cakaj(True, ...) and Cakaj(False, ...).
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Runs exactly one Select Case branch for the chosen statistic type; a type with no Case here
    ''' does nothing. Each branch takes its inputs from a different place: form editors, class
    ''' fields such as lRok and lMesiac, or the application period ROT. A change to one report
    ''' therefore stays inside its own Case.
    ''' </summary>
    Private Sub BSimpleButtonNapocitaj_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNapocitaj.Click

        ' The editor value is cast directly to enumTypPersonalnejStatistiky, so the editor has to
        ' hold a value of that enum for a branch to be chosen.
        Select Case CType(BEnumGridLookUpEditTypStatistiky.EditValue, enumTypPersonalnejStatistiky)
            Case enumTypPersonalnejStatistiky.PrvaPomoc
#Region "UDAJE pre Prvu pomoc sa spravia vzdy kopec tlacaka"

                ' Only the two month numbers are compared: a range of 5 to 3 is rejected and 3 to
                ' 3 passes. The check runs before the wait indicator is shown, so this Exit Sub
                ' leaves no wait state open.
                If PrvaPomocMesiacOd > PrvaPomocMesiscDo Then
                    Vystraha("Zadajte správne obdobia OD a DO!")
                    Exit Sub
                End If

                ' The wait indicator stays on until the Cakaj(False, ...) call at the end of this
                ' branch. That call runs whether or not any payroll rows matched.
                Cakaj(True, "Prebieha načítanie údajov")

                'Odstranime aktualne tlacaky pjre rozsah Pam
                lInitPAM.ZmazTlacakPam(Uow.AplikaciaData)

                ' Selects payroll results for year lRok with a month from PrvaPomocMesiacOd to
                ' PrvaPomocMesiscDo, both ends included. The contract must have started before the
                ' fixed date passed as a parameter, have employment-kind code "000", and have
                ' non-zero HrubaMzda and UpOdvodZamestnavatel. One employee can produce several
                ' rows, one per month or per contract, which is why the loop looks records up by
                ' employee.
                Dim colDlznici As New XPCollectionSun(Of tPamMzdyVypocet)(Uow, CriteriaOperator.Parse(String.Format("
                                            {0}=? 
                                            And {1}>=? 
                                            And {2}<=? 
                                            And {3}.{4}<?
                                            And {5}.{6}.{7}=?
                                            And {8}<>0
                                            And {9}<>0", _prop.Rok, _prop.Mesiac, _prop.Mesiac, _prop.PracPomer, _prop.Zaciatok, _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania, _prop.HrubaMzda, _prop.UpOdvodZamestnavatel), lRok, _
                                               PrvaPomocMesiacOd, PrvaPomocMesiscDo, New Date(2020, 3, 2), "000"))
                ' colPrvaPomoc starts empty on every run and only collects records created in this
                ' run. It is the sole input passed to NapocitatPoctyPrvaPomoc after the loop.
                colPrvaPomoc = New XPCollectionSun(Uow, GetType(tTlacakPam))

                ' The reference date for the age bands is the first day of the start month in
                ' lRok. For example, start month 3 gives 1 March of lRok, and every employee's age
                ' band is measured against that single date.
                Dim mesiacDo As New Date(lRok, PrvaPomocMesiacOd, 1)
                Dim Tla As tTlacakPam = Nothing
                ' When no row matches, no tTlacakPam is built and NapocitatPoctyPrvaPomoc is not
                ' called.
                If colDlznici.Count > 0 Then
                    For Each obj As tPamMzdyVypocet In colDlznici
                        ' Keeps one tTlacakPam per employee. The lookup by the employee's Oid
                        ' returns the record made for an earlier row of the same person, so flags
                        ' from several months or contracts merge into one record instead of
                        ' creating duplicates.
                        Tla = Uow.FindObject(Of tTlacakPam)(CriteriaOperator.Parse(String.Format("{0}=?", _prp.Zamestnanec), obj.PracPomer.Zamestnanec.Oid))
                        If Tla Is Nothing Then
                            Tla = New tTlacakPam(Uow) With {.Zamestnanec = obj.PracPomer.Zamestnanec}
                            ' A new record gets Pole10 = "0" only when the contract has a real end
                            ' date (not Nothing and not Date.MinValue) that falls before
                            ' UdrzaneMiestoDo. An open contract, or one ending on or after that
                            ' date, gives "1". With UdrzaneMiestoDo on the 30th of a month, an end
                            ' on the 15th gives "0" and an end on the 30th gives "1".
                            Tla.Pole10 = If(obj.PracPomer.Koniec IsNot Nothing AndAlso obj.PracPomer.Koniec <> Date.MinValue AndAlso obj.PracPomer.Koniec.Value.Date < UdrzaneMiestoDo.Date, "0", "1")
                        End If
                        ' For an existing record Pole10 can only change from "0" to "1". A later
                        ' row of the same employee whose contract is open, or ends on or after
                        ' UdrzaneMiestoDo, raises the flag. Nothing turns a "1" back into "0", so
                        ' one qualifying row is enough.
                        If Tla.Pole10 = "0" AndAlso (obj.PracPomer.Koniec Is Nothing OrElse obj.PracPomer.Koniec.Value = Date.MinValue OrElse obj.PracPomer.Koniec.Value.Date >= UdrzaneMiestoDo.Date) Then
                            Tla.Pole10 = "1"
                        End If
                        ' Pole1 is the first character of the text form of Pohlavie; for an enum
                        ' value this is the first letter of the member name.
                        Tla.Pole1 = obj.PracPomer.Zamestnanec.Pohlavie.ToString.Substring(0, 1)
                        ' The three age bands are measured from the reference date R. Born on or
                        ' before R minus 55 years sets Pole4. Born after that and on or before R
                        ' minus 25 years sets Pole3. Born after R minus 25 years sets Pole2. With
                        ' R = 1 March of year Y: born 1 March Y−55 gives Pole4, 2 March Y−55 gives
                        ' Pole3, 1 March Y−25 still gives Pole3, and 2 March Y−25 gives Pole2.
                        If obj.PracPomer.Zamestnanec.DatumNarodenia <= mesiacDo.AddYears(-55) Then
                            Tla.Pole4 = "1"
                        Else
                            Tla.Pole4 = "0"
                        End If
                        ' The lower bound is exclusive and the upper bound inclusive, matching the
                        ' neighbouring tests. Every birth date therefore lands in exactly one of
                        ' Pole2, Pole3 and Pole4. Both sides of And are plain comparisons, so
                        ' evaluating both has no side effect.
                        If obj.PracPomer.Zamestnanec.DatumNarodenia > mesiacDo.AddYears(-55) And obj.PracPomer.Zamestnanec.DatumNarodenia <= mesiacDo.AddYears(-25) Then
                            Tla.Pole3 = "1"
                        Else
                            Tla.Pole3 = "0"
                        End If
                        If obj.PracPomer.Zamestnanec.DatumNarodenia > mesiacDo.AddYears(-25) Then
                            Tla.Pole2 = "1"
                        Else
                            Tla.Pole2 = "0"
                        End If
                        ' Pole5, Pole6 and Pole7 are reset to "0" first, then one of them is set
                        ' to "1" by code group. A code outside the three groups leaves all three
                        ' at "0". Without an education record the record keeps its earlier values.
                        ' Because the same record is revisited for each row of an employee, the
                        ' last row processed decides.
                        If obj.PracPomer.Zamestnanec.StatisNajvyssieVzdelanie IsNot Nothing Then
                            Tla.Pole5 = "0"
                            Tla.Pole6 = "0"
                            Tla.Pole7 = "0"
                            Select Case obj.PracPomer.Zamestnanec.StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod
                                Case "A", "B"
                                    Tla.Pole5 = "1"
                                Case "C", "D", "E", "F", "G"
                                    Tla.Pole6 = "1"
                                Case "H", "I", "J", "K"
                                    Tla.Pole7 = "1"
                            End Select
                        End If

                        ' NovyZaznam is true only for records created in this run. Adding only
                        ' those keeps colPrvaPomoc free of duplicates when an employee has several
                        ' matching rows.
                        If Tla.NovyZaznam Then
                            colPrvaPomoc.Add(Tla)
                        End If
                        ' Commits after every row, so the record is stored before the lookup for
                        ' the employee's next row runs. Rows handled before a later failure stay
                        ' saved.
                        Uow.CommitChanges()
                    Next
                    ' Counting runs once, after all per-employee records exist, and only when at
                    ' least one payroll row matched.
                    NapocitatPoctyPrvaPomoc(colPrvaPomoc)
                End If

                Cakaj(False, "Pracujem")
#End Region

            Case enumTypPersonalnejStatistiky.Stavebna_491
#Region "UDAJE pre Stavebna"

                ' ZistiPoctyZamestnancov fills both totals; this branch uses only lPoctyPZ, as the
                ' numerator of the average headcount.
                Dim lPoctyPZ As Decimal = 0      '## sucet dni*pocet zamestnancov
                Dim lSucetVTPZ As Decimal = 0       'Sucet vsetkih pracov v pracovnom pomere
                ' Inclusive day count of the range lDatumZaciatok to lDatumKoniec. With
                ' DateInterval.Day the week arguments have no effect, and the +1 counts both end
                ' days, so 1 April to 30 April gives 29 + 1 = 30.
                Dim pocetDni As Integer = CInt(DateAndTime.DateDiff(DateInterval.Day, lDatumZaciatok, lDatumKoniec, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)) + 1


                ' The restriction PravidelnyMesacny and the two False flags choose which contracts
                ' are counted. lDatumZaciatok is the start date the count uses.
                ZistiPoctyZamestnancov(lPoctyPZ, lSucetVTPZ, pocetDni, lDatumZaciatok, tPamPracovnyPomer.enumRestrikciaZamPP.PravidelnyMesacny, False, False)
                ' Average headcount is the day-weighted count divided by the days, rounded to two
                ' decimals away from zero. For example, 625 person-days over 30 days gives
                ' 20.8333, shown as 20.83.
                lVyp(0) = Math.Round(lPoctyPZ / pocetDni, 2, MidpointRounding.AwayFromZero)
                ' Hours for the month lMesiac and year lRok over the eight listed employment-kind
                ' codes; the next line adds the Ciastka of four payroll items for the same codes.
                ' If Evaluate returns Nothing, the conversion to Decimal yields 0.
                lVyp(1) = CType(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.OdpracovaneHodiny)), CriteriaOperator.Parse(String.Format("{0}=? AND {1}=? And {2}.{3}.{4} IN('000','001','002','006','014','017','020','025')", _prop.Mesiac, _prop.Rok, _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania), lMesiac, lRok)), Decimal)

                ' This query filters on the item row's own month and year and reaches the
                ' employment kind through PracovnyPomer. The header query above goes through
                ' PracPomer on the result row. The two code lists have to be changed together for
                ' the sum to cover the same contracts.
                lVyp(1) += CType(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}=? AND {1}=? And {2}.{3}.{4} IN('000','001','002','006','014','017','020','025') And {5}.{6} IN('M917','M2917','M918','M3918')", _prp.Mesiac, _prp.Rok, _prp.PracovnyPomer, _prop.DruhZamestnania, _prop.DruhZamestnania, _prp.MzdovaPolozka, _py.Kod), lMesiac, lRok)), Decimal)

                ' Gross wage for the same month and kinds; the next line subtracts the Ciastka of
                ' five payroll items, so those items are left out of the shown wage.
                lVyp(2) = CType(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.HrubaMzda)), CriteriaOperator.Parse(String.Format("{0}=? AND {1}=? And {2}.{3}.{4} IN('000','001','002','006','014','017','020','025')", _prop.Mesiac, _prop.Rok, _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania), lMesiac, lRok)), Decimal)
                lVyp(2) -= CType(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}=? AND {1}=? And {2}.{3}.{4} IN('000','001','002','006','014','017','020','025') And MzdovaPolozka.Kod IN('M168','M176','M1870','M2870','M178')", _prp.Mesiac, _prp.Rok, _prp.PracovnyPomer, _prop.DruhZamestnania, _prop.DruhZamestnania), lMesiac, lRok)), Decimal)

                ' The three results are only written as text to the calc edits; this branch stores
                ' nothing in the database or in a report row.
                BCalcEditPriemernyPocet.Text = lVyp(0).ToString
                BCalcEditPocetHodin.Text = lVyp(1).ToString
                BCalcEditMzdy.Text = lVyp(2).ToString

#End Region

            Case enumTypPersonalnejStatistiky.PracaA_2_04

                Dim ObdobiOd As Date
                ' ObdobiOd has the same value as dZaciatok below; both are read from
                ' BDateEditZistovanieOD.
                ObdobiOd = CDate(BDateEditZistovanieOD.EditValue)

                ' Both dates must fall in the application year ROT.AppRok.Rok. The warning does
                ' not leave the handler, so the calculation goes on with the entered dates.
                If ObdobiOd.Year <> CType(Uow.AplikaciaData, AplikaciaDataEcosun).ROT.AppRok.Rok.ToInteger OrElse CDate(BDateEditZistovanieDO.EditValue).Year <> CType(Uow.AplikaciaData, AplikaciaDataEcosun).ROT.AppRok.Rok.ToInteger Then
                    Vystraha($"Obdobie štatistického zisťovania musí byť za rok {CType(Uow.AplikaciaData, AplikaciaDataEcosun).ROT.AppRok.Rok}")
                End If

                ' From here until the Cakaj(False, ...) at the end of this branch the wait
                ' indicator stays on.
                Cakaj(True, "Prebieha načítanie údajov!")

                Dim dZaciatok As Date = CDate(BDateEditZistovanieOD.EditValue)
                Dim dKoniec As Date = CDate(BDateEditZistovanieDO.EditValue)
                ' doplnkovyKod goes to every headcount call. Cast to enumStatistObecUrad, it also
                ' goes to DoplnCriteriaPreDoplnkovyKod, which extends each aggregate query's
                ' criteria for the result type that query reads.
                Dim doplnkovyKod As Integer = CInt(BImageComboBoxEditDoplnkovyKod.EditValue)

                Dim Strediska As String = Nothing
                ' With no cost centre checked, Strediska stays Nothing. Otherwise the text form of
                ' the checked value is passed unchanged to the headcount calls.
                If DataSpolFun.MaHodnotu(CheckedComboBoxEditStredisko.EditValue) Then
                    Strediska = CheckedComboBoxEditStredisko.EditValue.ToString
                End If

                'za jednotlive obdobia nacitame pocty 2-04 a kumulujeme
                ' mesic za zamestnavatelov v aktulanom roku

                DatoveFunkciePAM.NacitajStatistikuPoctyZamestnancov(Uow, lVyp, dZaciatok, dKoniec, Strediska, enumPohlavie.Ziadne, True, enumKategoriaCinnostPam.Ziadne, False, doplnkovyKod)
                ' Each NacitajStatistikuPoctyZamestnancov call overwrites lVyp(0), so each result
                ' has to be copied before the next call. Tab5_1 and Tab5_2 differ only in the
                ' seventh argument (True or False) and are rounded to one decimal, e.g. 12.35
                ' becomes 12.4.
                lRiadokVykazu.Tab5_1 = Math.Round(lVyp(0), 1, MidpointRounding.AwayFromZero)

                'mesac za skutocnych
                DatoveFunkciePAM.NacitajStatistikuPoctyZamestnancov(Uow, lVyp, dZaciatok, dKoniec, Strediska, enumPohlavie.Ziadne, False, enumKategoriaCinnostPam.Ziadne, False, doplnkovyKod)
                ' Tab5_2 uses the same period and filters as Tab5_1; only the seventh argument is
                ' False.
                lRiadokVykazu.Tab5_2 = Math.Round(lVyp(0), 1, MidpointRounding.AwayFromZero)

                'za zamestnnavatelov am 
                DatoveFunkciePAM.NacitajStatistikuPoctyZamestnancov(Uow, lVyp, dKoniec, dKoniec, Strediska, enumPohlavie.Ziadne, False, enumKategoriaCinnostPam.Ziadne, False, doplnkovyKod)
                ' Passing dKoniec as both start and end makes a count for the last day of the
                ' period. These snapshot rows are rounded to whole numbers, e.g. 7.5 becomes 8.
                lRiadokVykazu.Tab5_3 = Math.Round(lVyp(0), 0, MidpointRounding.AwayFromZero)

                'za ženy koncom mesiaca
                DatoveFunkciePAM.NacitajStatistikuPoctyZamestnancov(Uow, lVyp, dKoniec, dKoniec, Strediska, enumPohlavie.Žena, False, enumKategoriaCinnostPam.Ziadne, False, doplnkovyKod)
                ' Same end-of-period snapshot as Tab5_3, limited to enumPohlavie.Žena.
                lRiadokVykazu.Tab5_4 = Math.Round(lVyp(0), 0, MidpointRounding.AwayFromZero)

                'Za invalidnych konckom obdobia 
                DatoveFunkciePAM.NacitajStatistikuPoctyZamestnancov(Uow, lVyp, dKoniec, dKoniec, Strediska, enumPohlavie.Ziadne, False, enumKategoriaCinnostPam.Ziadne, True, doplnkovyKod)
                ' Same snapshot, with the ninth argument True; this is the only call in the branch
                ' that sets it.
                lRiadokVykazu.Tab5_5 = Math.Round(lVyp(0), 0, MidpointRounding.AwayFromZero)

                ' Months dZaciatok.Month to dKoniec.Month of dKoniec.Year; a period of January to
                ' March gives months 1 to 3. The year of dZaciatok is not used, so the range is
                ' only meaningful when both dates lie in one year, as the check above asks.
                Dim criMesiacOd As CriteriaOperator = CriteriaOperator.Parse($"{_prp.Mesiac}>=? And {_prp.Mesiac}<=? And {_prp.Rok}=?", dZaciatok.Month, dKoniec.Month, dKoniec.Year)
                criMesiacOd = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocet), criMesiacOd)
                ' Hours over that month range, rounded to whole hours.
                lRiadokVykazu.Tab5_6 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({_prop.OdpracovaneHodiny})"), criMesiacOd), Decimal), 0, MidpointRounding.AwayFromZero)

                ' Counts contracts of kind "009" that overlap the period: they started on or
                ' before dKoniec and either ended on or after dZaciatok or have no end. For a
                ' January–March period, a contract from mid-March with no end counts, but one that
                ' ended in the previous December does not.
                Dim criPNmesOdpr As CriteriaOperator = CriteriaOperator.Parse($"{_prop.DruhZamestnania}.{_prop.DruhZamestnania} IN('009') And {_prop.Zaciatok} <= ? And ({_prop.Koniec} >= ? Or Isnull({_prop.Koniec}))", dKoniec, dZaciatok)
                criPNmesOdpr = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamPracovnyPomer), criPNmesOdpr)
                lRiadokVykazu.Tab5_7 = Math.Round(CType(Uow.Evaluate(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Count()"), criPNmesOdpr), Decimal), 0, MidpointRounding.AwayFromZero)

                ' Same month range as Tab5_6, limited to kind "009"; an IN list with one code
                ' works as an equality test.
                Dim criOdprNmes As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1}.{2} IN('009') And {3}>=? And {4}<=? And {5}=?", _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania,
                                                                                    _prp.Mesiac, _prp.Mesiac, _prp.Rok), dZaciatok.Month, dKoniec.Month, dKoniec.Year)
                criOdprNmes = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocet), criOdprNmes)
                lRiadokVykazu.Tab5_8 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.OdpracovaneHodiny)), criOdprNmes), Decimal), 0, MidpointRounding.AwayFromZero)

                ' PocObdopCelehdoRok counts the months looped over, and PocetObd adds up each
                ' month's headcount.
                Dim PocObdopCelehdoRok As Decimal = 0
                Dim PocetObd As Decimal = 0
                ' Each month from dZaciatok.Month to dKoniec.Month is counted as a whole calendar
                ' month of dZaciatok.Year, even if the entered dates cut it short. These calls
                ' pass Nothing instead of Strediska.
                For obdobieV As Integer = dZaciatok.Month To dKoniec.Month
                    PocObdopCelehdoRok += 1
                    Dim datumZ As New Date(dZaciatok.Year, obdobieV, 1)
                    ' Last day of the month: the first of February plus one month minus one day
                    ' gives 28 or 29 February.
                    Dim datumK As Date = datumZ.AddMonths(1).AddDays(-1)
                    DatoveFunkciePAM.NacitajStatistikuPoctyZamestnancov(Uow, lVyp, datumZ, datumK, Nothing, enumPohlavie.Ziadne, True, enumKategoriaCinnostPam.Ziadne, False, doplnkovyKod)
                    PocetObd += lVyp(0)
                Next
                ' Average of the monthly counts, rounded to one decimal; 10, 12 and 11 give 33 / 3
                ' = 11.0. The guard handles a start month after the end month, when the loop never
                ' runs and the row becomes 0.
                If PocObdopCelehdoRok > 0 Then
                    lRiadokVykazu.Tab5_9 = Math.Round(PocetObd / PocObdopCelehdoRok, 1, MidpointRounding.AwayFromZero)
                Else
                    lRiadokVykazu.Tab5_9 = 0
                End If

                ' Gross wage of all contracts whose kind is not "009" over the month range of
                ' dKoniec.Year.
                Dim criOstatniPrac = CriteriaOperator.Parse(String.Format("{0}.{1}.{2}<>? And {3}>=? And {4}<=? And {5}=?", _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania, _prp.Mesiac, _prp.Mesiac, _prp.Rok), "009", dZaciatok.Month, dKoniec.Month, dKoniec.Year)
                criOstatniPrac = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocet), criOstatniPrac)
                lRiadokVykazu.Tab5_11 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.HrubaMzda)), criOstatniPrac), Decimal), 0, MidpointRounding.AwayFromZero)

#Region "ZAMESTNANEC Kraku23"

                ' Ciastka of the listed payroll items in months dZaciatok.Month to dKoniec.Month.
                ' A code listed twice in IN does not count its amounts twice.
                Dim criZamestnanec As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1} IN('M142','M146','M150','M156','M167','M170','M4170','M5170','M171','M4170','M5170','M4850') And {2}>=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Mesiac, _prp.Mesiac), dZaciatok.Month, dKoniec.Month)
                criZamestnanec = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocetPolozky), criZamestnanec)
                lRiadokVykazu.Tab5_12 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), criZamestnanec), Decimal), 0, MidpointRounding.AwayFromZero)

                ' Tab5_13 starts from the Ciastka of this item list, and the block below adds item
                ' M2_296 to it.
                Dim criOdvodyKraj As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1} IN('M33186','M33196','M33206','M33216','M33226','M34011','M33236','M803','M8039','M173','M5173','M6173','M6273','M6186','M174','M186','M3500','M3_186','M5186','M189','M2_186','M2_192','M2_193','M801','M1_501','M4501') And {2}>=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Mesiac, _prp.Mesiac), dZaciatok.Month, dKoniec.Month)
                criOdvodyKraj = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocetPolozky), criOdvodyKraj)
                lRiadokVykazu.Tab5_13 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), criOdvodyKraj), Decimal), 0, MidpointRounding.AwayFromZero)

                '###########################################################################################################
                'Do sumy za kraj sa pripocitava aj prispevok zamestnancov na pom zdr osobu M2_296. Vo vstupnom tlaciva
                'tato polozka chyba, pretoze v case vzniku vykazu este neexistovala.
                Dim criZamestnanecP2296 As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1}=?", _prp.MzdovaPolozka, _py.Kod), "M2_296")
                ' Like every query in this branch, the M2_296 criteria also go through
                ' DoplnCriteriaPreDoplnkovyKod before evaluation.
                criZamestnanecP2296 = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocetPolozky), criZamestnanecP2296)
                ' Each part is rounded separately before the two are added, so Tab5_13 is the sum
                ' of two whole numbers.
                lRiadokVykazu.Tab5_13 += Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), criZamestnanecP2296), Decimal), 0, MidpointRounding.AwayFromZero)
                '###########################################################################################################

                Dim criNecitizen As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1}.{2}.{3}.{4}<>? And {5}>=? And {6}<=? And {7}=?", _prop.PracPomer, _prop.Zamestnanec, _prop.DomacaAdresa, _prop.Stat, _stat.StatKod, _prp.Mesiac, _prp.Mesiac, _prp.Rok), "703", dZaciatok.Month, dKoniec.Month, dKoniec.Year)
                ' Result rows qualify when the state code reached through PracPomer, Zamestnanec,
                ' DomacaAdresa and Stat differs from "703"; the range is the same month range of
                ' dKoniec.Year.
                criNecitizen = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocet), criNecitizen)

                ' Tab5_14 is the gross wage of the rows that pass that state-code test.
                lRiadokVykazu.Tab5_14 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.HrubaMzda)), criNecitizen), Decimal), 0, MidpointRounding.AwayFromZero)

                ' Tab5_15, Tab5_16, Tab5_18 and Tab5_19 follow one pattern: the sum of Ciastka for
                ' a fixed item list over the month range, extended by DoplnCriteriaPreDoplnkovyKod
                ' and rounded to whole units.
                Dim criPoberatelJednoraz As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1} In('M182','M3182','M2_182') And {2}>=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Mesiac, _prp.Mesiac), dZaciatok.Month, dKoniec.Month)
                criPoberatelJednoraz = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocetPolozky), criPoberatelJednoraz)
                lRiadokVykazu.Tab5_15 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), criPoberatelJednoraz), Decimal), 0, MidpointRounding.AwayFromZero)

                ' The item list for Tab5_16 is the same as the one for Riadok32 in the UNP_1_01
                ' branch, so changing one list means checking the other.
                Dim criPoberOdstneho As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2_196','M2_1962','M2_197','M2_297') And {2}>=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Mesiac, _prp.Mesiac), dZaciatok.Month, dKoniec.Month)
                criPoberOdstneho = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocetPolozky), criPoberOdstneho)
                lRiadokVykazu.Tab5_16 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), criPoberOdstneho), Decimal), 0, MidpointRounding.AwayFromZero)

                ' Tab5_17 is the gross wage of kind "009" contracts over the month range of
                ' dKoniec.Year.
                Dim criCestovne As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=? And {3}>=? And {4}<=? And {5}=?", _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania, _prp.Mesiac, _prp.Mesiac, _prp.Rok), "009", dZaciatok.Month, dKoniec.Month, dKoniec.Year)
                criCestovne = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocet), criCestovne)
                lRiadokVykazu.Tab5_17 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.HrubaMzda)), criCestovne), Decimal), 0, MidpointRounding.AwayFromZero)

                ' Item M176 alone; the UNP_1_01 branch counts M176 together with M168 in Riadok51.
                Dim criNakladFinePodnik As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1} IN('M176') And {2}>=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Mesiac, _prp.Mesiac), dZaciatok.Month, dKoniec.Month)
                criNakladFinePodnik = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocetPolozky), criNakladFinePodnik)
                lRiadokVykazu.Tab5_18 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), criNakladFinePodnik), Decimal), 0, MidpointRounding.AwayFromZero)

                Dim criDoleapiSpol As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1} IN('M1_136') And {2}>=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Mesiac, _prp.Mesiac), dZaciatok.Month, dKoniec.Month)
                criDoleapiSpol = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocetPolozky), criDoleapiSpol)
                lRiadokVykazu.Tab5_19 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), criDoleapiSpol), Decimal), 0, MidpointRounding.AwayFromZero)

                ' Tab5_20 has no kind or item filter: it is the employer contribution total
                ' PoistneZamestnavatelSpolu of every result row in the range, apart from what
                ' DoplnCriteriaPreDoplnkovyKod adds.
                Dim criVsetkyIny As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}>=? And {1}<=? And {2}=?", _prp.Mesiac, _prp.Mesiac, _prp.Rok), dZaciatok.Month, dKoniec.Month, dKoniec.Year)
                criVsetkyIny = DoplnCriteriaPreDoplnkovyKod(CType(doplnkovyKod, enumStatistObecUrad), GetType(tPamMzdyVypocet), criVsetkyIny)
                lRiadokVykazu.Tab5_20 = Math.Round(CType(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.PoistneZamestnavatelSpolu)), criVsetkyIny), Decimal), 0, MidpointRounding.AwayFromZero)
#End Region

                ' The report month is the end month as two characters, e.g. 3 becomes "03".
                lRiadokVykazu.Mesiac = dKoniec.Month.ToString.PadLeft(2, "0"c)
                lRiadokVykazu.Ico = VlastnaOrganizacia.ICO.ToString.Trim
                ' The row's DoplnkovyKod field is left empty, even though doplnkovyKod filtered
                ' the figures above.
                lRiadokVykazu.DoplnkovyKod = String.Empty
                lRiadokVykazu.Organizacia = VlastnaOrganizacia.Nazov.Trim
                lRiadokVykazu.Adresa = VlastnaOrganizacia.PostovaAdresa.CelaAdresabezStatu.Trim
                ' First looks up the district by the district name on the organisation's postal
                ' address. If no tOkres matches, it searches the municipality named by Mesto and
                ' uses that municipality's district. If neither lookup succeeds, KodOkresu keeps
                ' its earlier value.
                Dim okresObjekt As tOkres = Uow.FindObject(Of tOkres)(CriteriaOperator.Parse("Okres = ?", VlastnaOrganizacia.PostovaAdresa.Okres))
                If okresObjekt IsNot Nothing Then
                    lRiadokVykazu.KodOkresu = okresObjekt.OkresKod
                ElseIf VlastnaOrganizacia.PostovaAdresa IsNot Nothing Then
                    ' Municipalities are matched on NazovObce equal to the address's Mesto text;
                    ' the first match found is used.
                    Dim OBC As tObce = Uow.FindObject(Of tObce)(CriteriaOperator.Parse($"{_obc.NazovObce}=?", VlastnaOrganizacia.PostovaAdresa.Mesto))
                    If OBC IsNot Nothing Then
                        If OBC.Okres IsNot Nothing Then
                            lRiadokVykazu.KodOkresu = OBC.Okres.OkresKod
                        End If
                    End If
                End If
                ' Okres is always the address's district name, whether or not a code was found.
                lRiadokVykazu.Okres = VlastnaOrganizacia.PostovaAdresa.Okres

                ' The row values are copied one to one into the matching BCalcEditTab5_ editors;
                ' the form shows exactly what lRiadokVykazu holds.
                BCalcEditTab5_1.EditValue = lRiadokVykazu.Tab5_1
                BCalcEditTab5_2.EditValue = lRiadokVykazu.Tab5_2
                BCalcEditTab5_3.EditValue = lRiadokVykazu.Tab5_3
                BCalcEditTab5_4.EditValue = lRiadokVykazu.Tab5_4
                BCalcEditTab5_5.EditValue = lRiadokVykazu.Tab5_5
                BCalcEditTab5_6.EditValue = lRiadokVykazu.Tab5_6
                BCalcEditTab5_7.EditValue = lRiadokVykazu.Tab5_7
                BCalcEditTab5_8.EditValue = lRiadokVykazu.Tab5_8
                BCalcEditTab5_9.EditValue = lRiadokVykazu.Tab5_9
                BCalcEditTab5_10.EditValue = lRiadokVykazu.Tab5_10
                BCalcEditTab5_11.EditValue = lRiadokVykazu.Tab5_11
                BCalcEditTab5_12.EditValue = lRiadokVykazu.Tab5_12
                BCalcEditTab5_13.EditValue = lRiadokVykazu.Tab5_13
                BCalcEditTab5_14.EditValue = lRiadokVykazu.Tab5_14
                BCalcEditTab5_15.EditValue = lRiadokVykazu.Tab5_15
                BCalcEditTab5_16.EditValue = lRiadokVykazu.Tab5_16
                BCalcEditTab5_17.EditValue = lRiadokVykazu.Tab5_17
                BCalcEditTab5_18.EditValue = lRiadokVykazu.Tab5_18
                BCalcEditTab5_19.EditValue = lRiadokVykazu.Tab5_19
                BCalcEditTab5_20.EditValue = lRiadokVykazu.Tab5_20

                ' Clears the wait indicator shown at the start of this branch.
                Cakaj(False, "Pracujem")

            Case enumTypPersonalnejStatistiky.UNP_1_01

                ' TyzdenPracUvazok divides the averages for Riadok04 and Riadok06, so a value of 0
                ' stops the branch before the wait indicator appears.
                If PamNastaveniaGlobal.TyzdenPracUvazok = 0 Then
                    Vystraha("Nie je nastavený týždenný fond v parametroch systému!")
                    Exit Sub
                End If

                ' From here until the Cakaj(False, ...) at the end of this branch the wait
                ' indicator stays on.
                Cakaj(True, "Prebieha načítanie údajov")

                ' The year runs from month 1 to ROT.Obdobie of the application year. Obdobie must
                ' be at least 1, because the averages below divide by do_.
                Dim od As Integer = 1
                Dim do_ As Integer = CType(Uow.AplikaciaData, AplikaciaDataEcosun).ROT.Obdobie
                Dim rok_ As Integer = CType(Uow.AplikaciaData, AplikaciaDataEcosun).ROT.AppRok.Rok.ToInteger

                ' The Menovatel totals add up each month's day-weighted counts, and dividing by
                ' do_ later turns them into yearly averages. The SucinSkrat totals come from
                ' SucinSkratenychUvazkov and are divided both by do_ and by the weekly hours.
                Dim lsScitatelPvmevSePP As Decimal = 0
                Dim lsMenovatelPvmevSePP As Decimal = 0       'Sucet vsetkych percent, vsetci hodinovi, ktory spadaju aj do obdobia
                Dim lsMenovatelPvmevSePPSucinSkrat As Decimal = 0
                Dim lsMenovatelProportionalne As Decimal = 0
                Dim lsMenovatelProportionalneSucinSkrat As Decimal = 0
                Dim filMesiacOdDo As CriteriaOperator
                For m As Integer = od To do_

                    '############ Pravidelne mesacny ###############
                    Dim lsScitatelMesacnyPravidelny As Decimal = 0        'cez M170+M4170+M5170
                    ' Declared inside the loop with an initialiser, so the monthly outputs start
                    ' at 0 in every month.
                    Dim lsMenovatelMesacnyPravidelny As Decimal = 0       'Sucet vsetkych percent, vsetci hodinovi, ktory spadaju aj do obdobia
                    ' The loop overwrites the class fields lDatumZaciatok and lDatumKoniec.
                    ' Afterwards they hold the last month processed, and any other member reading
                    ' them sees that month.
                    lDatumZaciatok = New Date(rok_, m, 1, 0, 0, 0)
                    lDatumKoniec = New Date(rok_, m, 1, 0, 0, 0).AddMonths(1).AddDays(-1)
                    ' Inclusive day count of the month, e.g. February of a leap year gives 28 + 1
                    ' = 29.
                    Dim pocetDni As Integer = CInt(DateAndTime.DateDiff(DateInterval.Day, lDatumZaciatok, lDatumKoniec, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)) + 1
                    ' The call with flags False, False gives the month's regular counts. Only its
                    ' Menovatel output goes into the yearly total.
                    ZistiPoctyZamestnancov(lsScitatelMesacnyPravidelny, lsMenovatelMesacnyPravidelny, pocetDni, lDatumZaciatok, tPamPracovnyPomer.enumRestrikciaZamPP.PravidelnyMesacny, False, False)
                    lsScitatelPvmevSePP += lsScitatelMesacnyPravidelny
                    lsMenovatelPvmevSePP += lsMenovatelMesacnyPravidelny
                    ' SucinSkratenychUvazkov gets the month's first day as both of its date
                    ' arguments; the third argument False matches the regular count.
                    lsMenovatelPvmevSePPSucinSkrat += SucinSkratenychUvazkov(lDatumZaciatok, lDatumZaciatok, False)

                    '############ Proporcionalne ###############
                    Dim lsScitatelMesacnyProportionalne As Decimal = 0        'cez M182
                    ' Fresh per month, like the regular pair above; only the Menovatel output of
                    ' the proportional call is used.
                    Dim lsMenovatelMesacnyProportionalne As Decimal = 0       'Sucet vsetkych percent, vsetci hodinovi, ktory spadaju aj do obdobia
                    ' The second call sets the first flag to True for the proportional count. Its
                    ' result and the True call of SucinSkratenychUvazkov feed Riadok02, Riadok05
                    ' and Riadok06.
                    ZistiPoctyZamestnancov(lsScitatelMesacnyProportionalne, lsMenovatelMesacnyProportionalne, pocetDni, lDatumZaciatok, tPamPracovnyPomer.enumRestrikciaZamPP.PravidelnyMesacny, True, False)
                    lsMenovatelProportionalne += lsMenovatelMesacnyProportionalne
                    lsMenovatelProportionalneSucinSkrat += SucinSkratenychUvazkov(lDatumZaciatok, lDatumZaciatok, True)
                Next m

#Region "FORMULARZ UNP"
                'Riadok = 1      'Priemerny upravený počet evidovaných zamestnancov za rok
                lPamPracUNP.Riadok01 = Math.Round((lsMenovatelPvmevSePP + lsMenovatelProportionalne) / do_, 1, MidpointRounding.AwayFromZero)
                'Riadok = 2      'Priemerný upravený počet evidovaných zamestnancov za rok, ktoré pracujú skrátene
                lPamPracUNP.Riadok02 = Math.Round(lsMenovatelProportionalne / do_, 1, MidpointRounding.AwayFromZero)
                'Riadok = 3      'Priemerný upravený počet evidovaných zamestnancov za rok, ktorí pracujú v plnej dobe
                lPamPracUNP.Riadok03 = lPamPracUNP.Riadok01 - lPamPracUNP.Riadok02
                ' Riadok03 is Riadok01 minus Riadok02, floored at 0. With do_ = 3, a regular total
                ' of 30 and a proportional total of 6: Riadok01 = 36 / 3 = 12.0, Riadok02 = 6 / 3
                ' = 2.0 and Riadok03 = 10.0.
                If lPamPracUNP.Riadok03 < 0 Then lPamPracUNP.Riadok03 = 0
                'Riadok = 4      'Priemerný prepočítaný evidovaný počet zamestnancov za rok - zaokrúhlite na desatiny vrátane

                'nov09
                lPamPracUNP.Riadok04 = lPamPracUNP.Riadok02 + Math.Round(((lsMenovatelPvmevSePPSucinSkrat / do_) / PamNastaveniaGlobal.TyzdenPracUvazok), 1, MidpointRounding.AwayFromZero)

                ' Riadok05 uses the same formula as Riadok02. Riadok04 above adds to Riadok02 the
                ' averaged regular SucinSkrat divided by the weekly hours: 225 over 3 months with
                ' 37.5 hours gives 75 / 37.5 = 2.0, so Riadok04 = 4.0.
                lPamPracUNP.Riadok05 = Math.Round(lsMenovatelProportionalne / do_, 1, MidpointRounding.AwayFromZero)
                'Riadok = 6      'Priemerný prepočítaný evidovaný počet zamestnancov za rok pre proporcionálne vyplácané výhody, ktorí pracujú skrátene
                lPamPracUNP.Riadok06 = Math.Round(((lsMenovatelProportionalneSucinSkrat / do_) / PamNastaveniaGlobal.TyzdenPracUvazok), 1, MidpointRounding.AwayFromZero)

                ' Filter for year rok_, months od to do_, excluding kind "009". The variable is
                ' replaced further down with the filter for Riadok10.
                filMesiacOdDo = CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=? And {3}.{4}.{5}<>?", _prp.Rok, _prp.Mesiac, _prp.Mesiac, _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania), rok_, od, do_, "009")
                ' Riadok07 is the hours of those rows, rounded to whole hours.
                lPamPracUNP.Riadok07 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.OdpracovaneHodiny)), filMesiacOdDo)), 0, MidpointRounding.AwayFromZero)
                ' This item query bounds the month only from above. Because od is always 1, it
                ' covers the same months as the header query.
                lPamPracUNP.Riadok07 += Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M917', 'M918', 'M3918', 'M2917') and {2}=? And {3}<=? And {4}.{5}.{6}<>?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac, _prp.PracovnyPomer, _prop.DruhZamestnania, _prop.DruhZamestnania), rok_, do_, "009"))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 8      'odpracovanými obdobie, za ktoré je zamestnancom vyplatený plat podľa § 116 zákonníka práce
                lPamPracUNP.Riadok08 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.OdpracovaneHodiny)), CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=? And {3}.{4}.{5}={6}.{7}.{8} And {9}.{10}.{11}<>?", _prp.Rok, _prp.Mesiac, _prp.Mesiac, _prop.PracPomer, _prop.Parametre, _prop.UvazokHodin, _prop.PracPomer, _prop.Parametre, _prop.UvazokHodinZP, _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania), rok_, od, do_, "009"))), 0, MidpointRounding.AwayFromZero)
                ' Riadok08 keeps only contracts whose Parametre.UvazokHodin equals
                ' Parametre.UvazokHodinZP. The test is applied through PracPomer on result rows
                ' and through PracovnyPomer on item rows, and the item list is the same as for
                ' Riadok07.
                lPamPracUNP.Riadok08 += Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M917', 'M918', 'M3918', 'M2917') and {2}=? And {3}<=? And {4}.{5}.{6}={7}.{8}.{9} And {10}.{11}.{12}<>?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac, _prp.PracovnyPomer, _prop.Parametre, _prop.UvazokHodin, _prp.PracovnyPomer, _prop.Parametre, _prop.UvazokHodinZP, _prp.PracovnyPomer, _prop.DruhZamestnania, _prop.DruhZamestnania), rok_, do_, "009"))), 0, MidpointRounding.AwayFromZero)

                'Riadok = 9      'Počet odpracovaných hodín v zostave = (riadok 7 – riadok 8) x 8, alebo riadok 7 – riadok 8 x 7
                lPamPracUNP.Riadok09 = lPamPracUNP.Riadok07 - lPamPracUNP.Riadok08
                'Riadok = 10     'Priemerný počet skutočne odpracovaných hodín v pracovnej zmluve na dobu určitú a pri dohodách vykonávaných mimo pracovného pomeru

                'ok09
                '- pravidelne +proporcionalne 
                '- priemerne na fyz osobu

                'Riadok = 11     'Priemerný počet neodpracovaných dní a hodín z dovolenky, ktoré má zamestnanec právo čerpať podľa § 110 zákonníka práce
                filMesiacOdDo = CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=? And {3}.{4}.{5} IN('030')", _prp.Rok, _prp.Mesiac, _prp.Mesiac, _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania), rok_, od, do_)
                ' Riadok10 is the hours of kind "030" rows in months od to do_.
                lPamPracUNP.Riadok10 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.OdpracovaneHodiny)), filMesiacOdDo)), 0, MidpointRounding.AwayFromZero)
                'Riadok = 12     'Hrubá mzda spolu (bez riadkov 25 a bez odmeny a nadpracovany1)
                lPamPracUNP.Riadok11 = lPamPracUNP.Riadok07
                ' Riadok11 starts from Riadok07 and adds the Ciastka of the listed items up to
                ' month do_. Riadok12 starts from Riadok08 and adds the same list without M790,
                ' under the equal-hours test. Riadok13 is the difference of the two.
                lPamPracUNP.Riadok11 += Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M139', 'M145', 'M2_1452', 'M2_1456', 'M2_1454', 'M3_1454', 'M2_1455', 'M183', 'M2_183', 'M919', 'M2_181', 'M2_627', 'M2_637', 'M2_647', 'M2_657', 'M3_127','M3_659', 'M3_918', 'M3_126', 'M3_919', 'M790', 'M578_127', 'M246_127', 'M056_127', 'M528_127', 'M208_127', 'M752_127', 'M442_127', 'M616_127','M791_127') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 13    'Hrubá mzda zamestnancom pracujúcim v pracovnom pomere na dobu určitú a dohody vykonávané mimo pracovného pomeru
                lPamPracUNP.Riadok12 = lPamPracUNP.Riadok08
                ' Riadok12 has to be computed after Riadok08, because it starts from that value.
                lPamPracUNP.Riadok12 += Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M139', 'M145', 'M2_1452', 'M2_1456', 'M2_1454', 'M3_1454', 'M2_1455', 'M183', 'M2_183', 'M919', 'M2_181', 'M2_627', 'M2_637', 'M2_647', 'M2_657', 'M3_127','M3_659', 'M3_918', 'M3_126', 'M3_919', 'M578_127', 'M246_127', 'M056_127', 'M528_127', 'M208_127', 'M752_127', 'M442_127', 'M616_127','M791_127') and {2}=? And {3}<=? And {4}.{5}.{6}={7}.{8}.{9}", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac, _prp.PracovnyPomer, _prop.Parametre, _prop.UvazokHodin, _prp.PracovnyPomer, _prop.Parametre, _prop.UvazokHodinZP), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                ' Riadok13 has to follow Riadok11 and Riadok12.
                lPamPracUNP.Riadok13 = lPamPracUNP.Riadok11 - lPamPracUNP.Riadok12
                'Riadok = 14    'Počet odpracovaných hodín mimo pracovného pomeru s predloženou kópiou
                lPamPracUNP.Riadok14 = lPamPracUNP.Riadok10
                'Riadok = 15    'Z hrubej mzdy zamestnancov v pracovnom pomere na ustanovený týždenný pracovný čas bez odmien a príplatku za nadčas (riadok 13) odvody poistného a príspevku na poistenie
                lPamPracUNP.Riadok15 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M129', 'M329', 'M429', 'M3229', 'M2_149', 'M801', 'M1_501', 'M4501', 'M810', 'M808', 'M802', 'M809', 'M2_809', 'M1_112', 'M3_129', 'M2_639', 'M2_649', 'M2_659', 'M3_129', 'M3_149', 'M3_130', 'M3_150', 'M2_1291', 'M2_1292', 'M1_129', 'M179' ,'M578_129', 'M246_129', 'M056_129', 'M528_129', 'M208_129', 'M752_129', 'M442_129', 'M616_129','M791_129','M3_159') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)

#Region "Uhrady"
                ' Riadok16 uses the item list of Riadok15 without M2_149, in a different order;
                ' both are summed over months up to do_ of rok_.
                lPamPracUNP.Riadok16 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M129', 'M329', 'M429', 'M3229', 'M1_501', 'M4501', 'M801', 'M810', 'M808', 'M802', 'M809', 'M2_809', 'M1_112', 'M3_129', 'M2_639', 'M2_649', 'M2_659', 'M3_129', 'M3_149', 'M3_130', 'M3_150', 'M2_1291', 'M2_1292', 'M1_129', 'M179', 'M578_129', 'M246_129', 'M056_129', 'M528_129', 'M208_129', 'M752_129', 'M442_129', 'M616_129', 'M791_129','M3_159') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)

                'Riadok = 17    'Z toho hrubá mzda príslušného podniku (organizácie) počas čerpania nemocenských dávok od siedmeho dňa pracovnej neschopnosti (neprítomnosti v práci) podľa § 106 až § 109 zákonníka práce a materskej dovolenky
                lPamPracUNP.Riadok17 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2_149', 'M148', 'M2148', 'M149','M31034') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 18a   'Sociálne poistenie a poistné na verejné zdravotné poistenie zúčtované zamestnávateľom za zamestnancov - spolu
                lPamPracUNP.Riadok18 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M1_529', 'M173','M5173','M6173','M6273', 'M6186', 'M174', 'M186', 'M3500', 'M3_186', 'M5186', 'M189', 'M2_168', 'M2_991', 'M803','M8039','M33186','M33196','M33206','M33216','M33226','M34011','M33236', 'M8032', 'M2_0111', 'M2_0113', 'M2_0114', 'M2_20115', 'M2_177') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)

                'Riadok = 18b   'Z toho sociálne poistenie a poistné na verejné zdravotné poistenie zúčtované zamestnávateľom vrátené nasledujúcim fyzickým osobám
                lPamPracUNP.Riadok19 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M1_529', 'M186', 'M3500', 'M3_186', 'M5186', 'M2_168', 'M2_177', 'M2_991', 'M803','M8039', 'M33186', 'M33196', 'M33206', 'M33216', 'M33226', 'M33236','M34011', 'M8032', 'M2_0111', 'M2_0113', 'M2_0114', 'M2_20115') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)

                'Riadok = 20a   'Prídavky na deti (27b) vo výške, v akej sú poskytované zamestnancovi, vrátane vyplatenej časti prídavku na dieťa sporiteľovi (§ 85 ods. 5 zákona o životnom a existenčnom minime) - spolu
                lPamPracUNP.Riadok20 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M173','M5173','M6173','M6273', 'M6186', 'M174', 'M189', 'M2_250') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 20b1  'Nároky na ošetrovné hradené v rozsahu percentuálnej miery platu, náhrady platu alebo sumy denného vymeriavacieho základu podľa § 137 zákonníka práce alebo podľa § 3 ods. 2 písm. a), ods. 6, ods. 7 písm. a) a ods. 8, § 4 a § 6 ods. 1 zákona NR SR č. 461/2003 Z. z. o sociálnom poistení v znení neskorších predpisov spolu
                lPamPracUNP.Riadok21 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M037', 'M152', 'M1_191', 'M151', 'M147', 'M1471') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 20b2  Náhrada príjmu za dobu prevádzkovej prekážky na strane zamestnávateľa
                lPamPracUNP.Riadok22 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M188', 'M5188', 'M191', 'M2_2188') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 21a   'Ostatné uhrady z úradu práce, sociálnych vecí a rodiny - spolu
                lPamPracUNP.Riadok23 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M034', 'M177', 'M2_177', 'M2_186', 'M2_192', 'M2_193','M2_296','M2_250') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)

                'Riadok = 21b   'Náhrady za pracovnú neschopnosť - (riadok 15+18a+20a+20b1+20b2+21a)
                lPamPracUNP.Riadok24 = lPamPracUNP.Riadok15 + lPamPracUNP.Riadok18 + lPamPracUNP.Riadok21 + lPamPracUNP.Riadok22 + lPamPracUNP.Riadok23

                'Riadok = 22b   'A to hrubá mzda príslušného podniku (organizácie) v prvých 15 dňoch materskej dovolenky, ktorá je uhrádzaná mesačne
                lPamPracUNP.Riadok26 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M170', 'M2_182', 'M4170', 'M5170') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 22a   'Z toho náhrada príjmu organizácie za prvých 15 dní materskej dovolenky vo výške, ktorá plne kompenzuje výplatu platu a odvody na sociálne poistenie poskytnutá organizáciou, u ktorej je zamestnanec uvedený ako počet zamestnancov
                lPamPracUNP.Riadok27 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M142', 'M171') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 22c   'Hrubá mzda zamestnancov na prekážkach v práci na strane zamestnanca na účely určené zákonníkom práce alebo na základe kolektívnej zmluvy a uhrádzanie z prostriedkov zamestnávateľa podľa odseku 26 písm. a) až d) a písm. i) a k) ustanovenia § 142 zákonníka práce
                lPamPracUNP.Riadok28 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2_1462', 'M146', 'M2_1464','M3_1464','M4850') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 22d   'Hrubá mzda zamestnancov za náhradné voľno za prácu vo sviatok v hodinách prekážok v práci na strane zamestnávateľa (§ 96 zákonníka práce)
                lPamPracUNP.Riadok29 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M150') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)

                'Riadok = 22e   'Vyplatené ošetrovné zamestnancom v čakateľskej dobe 15 dní manželovi (manželke) starajúcemu sa o choré dieťa počas čakateľskej doby
                'Riadok = 22f   'Vyplatené ošetrovné zamestnancovi v dojčí a ostatné plnenia
                lPamPracUNP.Riadok25 = Math.Round(CDec(lPamPracUNP.Riadok26 + lPamPracUNP.Riadok27 + lPamPracUNP.Riadok28 + lPamPracUNP.Riadok29), 0, MidpointRounding.AwayFromZero)

                'Riadok = 24a   'Sumarizácia odvodov na jednoriazove uhrady 4.3
                lPamPracUNP.Riadok31 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M182','M3182') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 24b   'Sumarizácia odvodov na odstupné, odchodné a poskytnutý bonus pri odchode do dôchodku
                lPamPracUNP.Riadok32 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2_196', 'M2_1962', 'M2_197', 'M2_297') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)


                'Riadok = 39   'za zamestnanca
                lPamPracUNP.Riadok38 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M787', 'M792', 'M790') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 40              Úhrady z úradu práce, sociálnych vecí a rodiny - spolu (súčet riadkov 28 až 35 a 38)
                lPamPracUNP.Riadok39 = lPamPracUNP.Riadok24 + lPamPracUNP.Riadok25 + lPamPracUNP.Riadok30 + lPamPracUNP.Riadok31 + lPamPracUNP.Riadok32 + lPamPracUNP.Riadok33 + lPamPracUNP.Riadok38
                'Riadok = 41e   'Sociálne poistenie - spolu
                lPamPracUNP.Riadok41 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.SpOdvodZamestnavatel)), CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=?", _prp.Rok, _prp.Mesiac, _prp.Mesiac), rok_, od, do_))), 0, MidpointRounding.AwayFromZero)
                ' Each row from Riadok41 to Riadok47 is a column sum over tPamMzdyVypocet for
                ' months od to do_ plus the Ciastka of one or two payroll items; Riadok43 has no
                ' item part. Riadok40 adds all seven of them, so they must be set before it.
                lPamPracUNP.Riadok41 += Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2_816') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)

                'Riadok = 41i   'Invalidné poistenie
                lPamPracUNP.Riadok42 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.IpOdvodZamestnavatel)), CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=?", _prp.Rok, _prp.Mesiac, _prp.Mesiac), rok_, od, do_))), 0, MidpointRounding.AwayFromZero)
                ' Riadok42 adds item M2_8062 to the IpOdvodZamestnavatel column sum.
                lPamPracUNP.Riadok42 += Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2_8062') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 41n   'Poistenie v nezamestnanosti
                lPamPracUNP.Riadok43 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.UpOdvodZamestnavatel)), CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=?", _prp.Rok, _prp.Mesiac, _prp.Mesiac), rok_, od, do_))), 0, MidpointRounding.AwayFromZero)
                ' Riadok44 starts from the NpOdvodZamestnavatel column sum; the next line adds
                ' item M2_808.
                lPamPracUNP.Riadok44 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.NpOdvodZamestnavatel)), CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=?", _prp.Rok, _prp.Mesiac, _prp.Mesiac), rok_, od, do_))), 0, MidpointRounding.AwayFromZero)
                ' The header part and the item part are rounded separately before being added.
                lPamPracUNP.Riadok44 += Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2_808') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 41L      Povinné verejné zdravotné poistenie
                lPamPracUNP.Riadok45 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.ZdravotnePoistenieZamestnavatel)), CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=?", _prp.Rok, _prp.Mesiac, _prp.Mesiac), rok_, od, do_))), 0, MidpointRounding.AwayFromZero)
                ' Riadok45 adds item M2_807 to the ZdravotnePoistenieZamestnavatel column sum.
                lPamPracUNP.Riadok45 += Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2_807') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                ' Riadok46 is the PvnOdvodZamestnavatel column sum; the next line adds item
                ' M2_8109.
                lPamPracUNP.Riadok46 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.PvnOdvodZamestnavatel)), CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=?", _prp.Rok, _prp.Mesiac, _prp.Mesiac), rok_, od, do_))), 0, MidpointRounding.AwayFromZero)
                lPamPracUNP.Riadok46 += Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2_8109') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                ' GpOdvodZamestnavatel and RfsOdvodZamestnavatel are added inside one Sum, so each
                ' row's two columns are combined before the rows are summed. Items M2_81063 and
                ' M2_81064 are added on the next line.
                lPamPracUNP.Riadok47 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}+{1})", _prop.GpOdvodZamestnavatel, _prop.RfsOdvodZamestnavatel)), CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=?", _prp.Rok, _prp.Mesiac, _prp.Mesiac), rok_, od, do_))), 0, MidpointRounding.AwayFromZero)
                lPamPracUNP.Riadok47 += Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2_81063', 'M2_81064') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 42   'Sociálne poistenie, poistné na verejné zdravotné poistenie, poistné na starobné dôchodkové sporenie - hradené z ostatných nákladov Fond prevádzky, údržby a opráv
                lPamPracUNP.Riadok40 = lPamPracUNP.Riadok41 + lPamPracUNP.Riadok42 + lPamPracUNP.Riadok43 + lPamPracUNP.Riadok44 + lPamPracUNP.Riadok45 + lPamPracUNP.Riadok46 + lPamPracUNP.Riadok47
                'Riadok = 43   'Dane z príjmov zrážané zamestnancom zamestnávateľom (daňovníkom)
                lPamPracUNP.Riadok48 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.DDSZamestnavatel)), CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=?", _prp.Rok, _prp.Mesiac, _prp.Mesiac), rok_, od, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 44   'Preddavkova dan z prijmu - spolu
                lPamPracUNP.Riadok49 = lPamPracUNP.Riadok48
                'Riadok = 46   'Náhrada príjmu utrpeného pri chorobách z povolania a pracovných úrazoch (§ 153 až 156 zákonníka práce)
                lPamPracUNP.Riadok51 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M176', 'M168') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 47   'Sociálny fond
                lPamPracUNP.Riadok52 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M1_136') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                'Riadok = 48   'Ostatné náklady (súčet riadkov 51 až 53)
                lPamPracUNP.Riadok53 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M156') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                ' Riadok54 is the Ciastka of item M2100, the last of the four rows that make up
                ' Riadok50.
                lPamPracUNP.Riadok54 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2100') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)

                ' Riadok50 has to follow Riadok51 to Riadok54. Riadok25 is computed the same way,
                ' after Riadok26 to Riadok29.
                lPamPracUNP.Riadok50 = lPamPracUNP.Riadok51 + lPamPracUNP.Riadok52 + lPamPracUNP.Riadok53 + lPamPracUNP.Riadok54

                'Riadok = 50   'Sociálne služby
                lPamPracUNP.Riadok55 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}+{1}+{2}+{3}+{4}+{5}+{6}+{7})", _prop.NpOdvodZamestnavatel, _prop.SpOdvodZamestnavatel, _prop.IpOdvodZamestnavatel, _prop.PvnOdvodZamestnavatel, _prop.GpOdvodZamestnavatel, _prop.UpOdvodZamestnavatel, _prop.RfsOdvodZamestnavatel, _prop.ZdravotnePoistenieZamestnavatel)), CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=? And {3}.{4}.{5} IN('030')", _prp.Rok, _prp.Mesiac, _prp.Mesiac, _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania), rok_, od, do_))), 0, MidpointRounding.AwayFromZero)

                'Riadok = 56   'Reprezentácia a propagácia do dochodkja
                lPamPracUNP.Riadok57 = Math.Round(CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", _prp.Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1} IN('M2_288','M2_981') and {2}=? And {3}<=?", _prp.MzdovaPolozka, _py.Kod, _prp.Rok, _prp.Mesiac), rok_, do_))), 0, MidpointRounding.AwayFromZero)
                ' Riadok56 has to follow Riadok57, and Riadok60 and Riadok65 below use Riadok56.
                lPamPracUNP.Riadok56 = lPamPracUNP.Riadok57 + lPamPracUNP.Riadok58

                'Riadok = 54   'Výdavky spolu (súčet riadkov 40 až 42, 45 až 47, 49 až 51)
                lPamPracUNP.Riadok60 = lPamPracUNP.Riadok39 + lPamPracUNP.Riadok40 + lPamPracUNP.Riadok48 + lPamPracUNP.Riadok50 + lPamPracUNP.Riadok55 + lPamPracUNP.Riadok56
                'Riadok = 63   'Výdavky
                lPamPracUNP.Riadok65 = lPamPracUNP.Riadok40 + lPamPracUNP.Riadok48 + lPamPracUNP.Riadok50 + lPamPracUNP.Riadok55 + lPamPracUNP.Riadok56 + lPamPracUNP.Riadok61 + lPamPracUNP.Riadok62 + lPamPracUNP.Riadok63
                ' The totals depend on each other in this order: Riadok39 follows Riadok24, 25,
                ' 31, 32 and 38; Riadok40 follows Riadok41 to 47; Riadok60 and Riadok65 follow
                ' Riadok40, 48, 50, 55 and 56; Riadok67 follows Riadok39 and Riadok65. Moving an
                ' assignment earlier would make a total use a stale value.
                lPamPracUNP.Riadok67 = lPamPracUNP.Riadok39 + lPamPracUNP.Riadok65 - lPamPracUNP.Riadok66

#End Region


#End Region

                ' The results stay in lPamPracUNP; this branch writes nothing to the form editors.
                Cakaj(False, "Pracujem")

            Case enumTypPersonalnejStatistiky.PracaB_2_04
                ' Every exit from this branch clears the wait indicator, including the early
                ' return when no quarter is found.
                Cakaj(True, "Prebieha načítanie údajov")

                ' The quarter's months are taken from the application year, not from dates on the
                ' form.
                Dim rok_ As Integer = CType(Uow.AplikaciaData, AplikaciaDataEcosun).ROT.AppRok.Rok.ToInteger

                ' DajKvartal maps the period ROT.Obdobie to a quarter number. A result of 0 ends
                ' the branch after the wait indicator is cleared.
                Dim kvartalzaObdobie As Integer = DatoveFunkciePAM.DajKvartal(CType(Uow.AplikaciaData, AplikaciaDataEcosun).ROT.Obdobie)
                If kvartalzaObdobie = 0 Then
                    Cakaj(False, "Pracujem")
                    Exit Sub
                End If
                ' Quarter q covers months 3q−2 to 3q. For q = 2, mesiacOd is 6 and mesiacDo is 4,
                ' so the loop below runs over months 4, 5 and 6.
                Dim mesiacOd As Integer = kvartalzaObdobie * 3
                Dim mesiacDo As Integer = mesiacOd - 2

                ' The array has 13 slots, 0 to 12. Slots 0 to 10 feed the editors
                ' BCalcEditB2_04_01 to BCalcEditB2_04_11 and are added up across the quarter's
                ' three months.
                Dim lsScitateliMesacne(12) As Decimal 'pretoze mesiace osetrene ako indexy

                ' NastGlob supplies the SK NACE values shown after the loop.
                Dim NastPam As tNastaveniaPamGlobal = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
                Dim NastGlob As tNastaveniaEcoSunGlobal = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global

                ' Months run upward from mesiacDo to mesiacOd, because mesiacDo holds the smaller
                ' month.
                For mesiac As Integer = mesiacDo To mesiacOd

                    ' Both variables are reset at the start of each month and reused for all three
                    ' counting calls in that month.
                    Dim lsScitatelProportionalne As Decimal = 0        'cez M182
                    Dim lsMenovatelProportionalne As Decimal = 0       'Sucet vsetkych percent, vsetci hodinovi, ktory spadaju aj do obdobia

                    ' As in UNP_1_01, the loop overwrites the class fields lDatumZaciatok and
                    ' lDatumKoniec with the current month.
                    lDatumZaciatok = New Date(rok_, mesiac, 1, 0, 0, 0)
                    lDatumKoniec = New Date(rok_, mesiac, 1, 0, 0, 0).AddMonths(1).AddDays(-1)
                    ' Inclusive number of days in the current month, e.g. 30 for April.
                    Dim pocetDni As Integer = CInt(DateAndTime.DateDiff(DateInterval.Day, lDatumZaciatok, lDatumKoniec, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)) + 1


                    ' Slot 1 gets the regular monthly count with both flags False. The call with
                    ' the last flag True then goes into slot 2, and slot 1 is reduced by slot 2's
                    ' running quarter total.
                    ZistiPoctyZamestnancov(lsScitatelProportionalne, lsMenovatelProportionalne, pocetDni, lDatumZaciatok, tPamPracovnyPomer.enumRestrikciaZamPP.PravidelnyMesacny, False, False)
                    lsScitateliMesacne(1) += lsScitatelProportionalne

                    ZistiPoctyZamestnancov(lsScitatelProportionalne, lsMenovatelProportionalne, pocetDni, lDatumZaciatok, tPamPracovnyPomer.enumRestrikciaZamPP.PravidelnyMesacny, False, True)
                    lsScitateliMesacne(2) += lsScitatelProportionalne
                    lsScitateliMesacne(1) -= lsScitateliMesacne(2)

                    ' Slot 3 is the hours of employment kinds 000, 001, 002 and 014 in the current
                    ' month.
                    lsScitateliMesacne(3) += CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.OdpracovaneHodiny)), CriteriaOperator.Parse(String.Format("{0}.{1}.{2} IN('000','001','002','014') And {3}=? And {4}=?", _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania, _prp.Mesiac, _prp.Rok), mesiac, rok_)))

                    ZistiPoctyZamestnancov(lsScitatelProportionalne, lsMenovatelProportionalne, pocetDni, lDatumZaciatok, tPamPracovnyPomer.enumRestrikciaZamPP.PravidelnyMesacny, False, True)
                    ' Slot 4 gets the result of a call with the same arguments as the one for slot
                    ' 2.
                    lsScitateliMesacne(4) += lsScitatelProportionalne
                    ' Slot 5 is the hours of kind "009". Slot 6 is the gross wage of all rows.
                    ' Slot 7 is the sum of the three bonus columns.
                    lsScitateliMesacne(5) += CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.OdpracovaneHodiny)), CriteriaOperator.Parse(String.Format("{0}.{1}.{2} IN('009') And {3}=? And {4}=?", _prop.PracPomer, _prop.DruhZamestnania, _prop.DruhZamestnania, _prp.Mesiac, _prp.Rok), mesiac, rok_)))
                    lsScitateliMesacne(6) += CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.HrubaMzda)), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", _prp.Mesiac, _prp.Rok), mesiac, rok_)))
                    lsScitateliMesacne(7) += CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}+{1}+{2})", _prop.RocneOdmeny, _prop.Odmeny, _prop.KvartalneOdmenySpolu)), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", _prp.Mesiac, _prp.Rok), mesiac, rok_)))
                    ' Slots 8 and 9 sum properties of tPamMzdyVypocet named after item codes, not
                    ' tPamMzdyVypocetPolozky rows.
                    lsScitateliMesacne(8) += CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}+{1})", "M182", "M3182")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", _prp.Mesiac, _prp.Rok), mesiac, rok_)))
                    lsScitateliMesacne(9) += CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}+{1}+{2}+{3})", "M2_1962", "M2_196", "M2_197", "M2_297")), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", _prp.Mesiac, _prp.Rok), mesiac, rok_)))
                    ' Slot 10 is the employer contribution total of all rows in the month.
                    lsScitateliMesacne(10) += CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", _prop.PoistneZamestnavatelSpolu)), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", _prp.Mesiac, _prp.Rok), mesiac, rok_)))

                Next
                ' Slots 0 and 1 become quarterly averages over the three months, rounded to one
                ' decimal, e.g. 31 / 3 = 10.3. All other slots stay quarter totals.
                lsScitateliMesacne(0) = Math.Round(lsScitateliMesacne(0) / 3, 1, MidpointRounding.AwayFromZero)
                lsScitateliMesacne(1) = Math.Round(lsScitateliMesacne(1) / 3, 1, MidpointRounding.AwayFromZero)

                ' The SK NACE fields are filled only when the global settings hold a value;
                ' otherwise the editors keep their previous content.
                If NastGlob.SkNaceFirmy IsNot Nothing Then
                    BTextEditSkNace.EditValue = NastGlob.SkNaceFirmy.Acronym
                    BTextEditHlavnaCinnost.EditValue = NastGlob.SkNaceFirmy.OfficialTitle
                End If

                ' Slots 0 to 2 are shown as they are; slots 3 to 10 are rounded to whole numbers
                ' for display only.
                BCalcEditB2_04_01.EditValue = lsScitateliMesacne(0)
                BCalcEditB2_04_02.EditValue = lsScitateliMesacne(1)
                BCalcEditB2_04_03.EditValue = lsScitateliMesacne(2)
                BCalcEditB2_04_04.EditValue = Math.Round(lsScitateliMesacne(3), 0, MidpointRounding.AwayFromZero)
                BCalcEditB2_04_05.EditValue = Math.Round(lsScitateliMesacne(4), 0, MidpointRounding.AwayFromZero)
                BCalcEditB2_04_06.EditValue = Math.Round(lsScitateliMesacne(5), 0, MidpointRounding.AwayFromZero)
                BCalcEditB2_04_07.EditValue = Math.Round(lsScitateliMesacne(6), 0, MidpointRounding.AwayFromZero)
                BCalcEditB2_04_08.EditValue = Math.Round(lsScitateliMesacne(7), 0, MidpointRounding.AwayFromZero)
                BCalcEditB2_04_09.EditValue = Math.Round(lsScitateliMesacne(8), 0, MidpointRounding.AwayFromZero)
                BCalcEditB2_04_10.EditValue = Math.Round(lsScitateliMesacne(9), 0, MidpointRounding.AwayFromZero)
                BCalcEditB2_04_11.EditValue = Math.Round(lsScitateliMesacne(10), 0, MidpointRounding.AwayFromZero)
                ' The control sum adds the unrounded slot values, so it can differ from the sum of
                ' the rounded fields shown. Two slots of 10.4 show as 10 and 10, but the control
                ' sum shows 20.8.
                BCalcEditB2_04_KS.EditValue = lsScitateliMesacne(0) + lsScitateliMesacne(1) + lsScitateliMesacne(2) + lsScitateliMesacne(3) + lsScitateliMesacne(4) + lsScitateliMesacne(5) + lsScitateliMesacne(6) + lsScitateliMesacne(7) + lsScitateliMesacne(8) + lsScitateliMesacne(9) + lsScitateliMesacne(10)
                ' Clears the wait indicator shown at the start of this branch.
                Cakaj(False, "Pracujem")

        End Select
    End Sub

End Class
End Namespace
