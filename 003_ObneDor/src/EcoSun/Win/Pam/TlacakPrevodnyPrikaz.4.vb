' Compares the total that payroll results send to employees' accounts with the total already
' placed on transfer-order items, and sets BCalcEditMzdy and BCheckEditMzdy from the difference.
' Both sums are restricted by lCriteriaBase and by the criteria from DajCriteriaPreStredisko and
' DajCriteriaPreBankovyUstav. When order items exceed the payroll total, a modal InfoList warns
' about each employee whose two amounts differ.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet.Commands
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.DevEx
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrevodnyPrikaz
    Inherits TlacakEcoSun

#Region "Properties a konštruktor"

    Private Sub NacitajVyplaty()
        ' The same two restrictions are built twice because payroll results reach them through
        ' PracPomer.Parametre, while order items use HS and BankovyUcetKam directly; despite its
        ' name, filterForPrikazPolozka is applied to tPamMzdyVypocet.
        Dim filterForPrikazPolozka = GroupOperator.Combine(GroupOperatorType.And, DajCriteriaPreStredisko("PracPomer.Parametre.HS.Oid"), DajCriteriaPreBankovyUstav("PracPomer.Parametre.BankovyUcet.BankUstav.Kod"))
        Dim filterForVyplata = GroupOperator.Combine(GroupOperatorType.And, DajCriteriaPreStredisko("HS.Oid"), DajCriteriaPreBankovyUstav("BankovyUcetKam.BankUstav.Kod"))
        ' The order-item filter gets lCriteriaBase here, while the payroll sum adds it inside its
        ' Evaluate call.
        filterForVyplata = GroupOperator.Combine(GroupOperatorType.And, lCriteriaBase, filterForVyplata)

        Dim naUcetMzdy = CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "NaUcet")), GroupOperator.Combine(GroupOperatorType.And, lCriteriaBase, filterForPrikazPolozka)))
        ' Only order items of kind UcetMzdyTlacDoPrevodnehoPrikazu count toward the
        ' already-ordered total.
        Dim naUcetVyplata = CDec(Uow.Evaluate(GetType(tPrikazPolozka), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), GroupOperator.Combine(GroupOperatorType.And, filterForVyplata, CriteriaOperator.Parse(String.Format("{0}= ?", "DruhPamUhrady"), enumDruhPamUhrady.UcetMzdyTlacDoPrevodnehoPrikazu))))

        ' For example, 1200 computed against 1000 ordered gives 200, which is shown and checked;
        ' 1000 against 1200 gives -200, which lists the mismatches.
        Dim rozdiel = naUcetMzdy - naUcetVyplata
        If rozdiel > 0 Then
            BCalcEditMzdy.EditValue = rozdiel
            BCheckEditMzdy.Checked = True
        Else
            If rozdiel < 0 Then
                Dim nesediaceVyplaty As List(Of ZozZamestnancov) = Nothing
                ' Pairs each order item with the payroll result of the same PracPomer, month and
                ' year, only for lMesiac and lRok, without the centre, bank or base filters;
                ' ToList runs the query first, so the inequality test is done in memory.
                Dim zoznamNesediacich = (From pr In New XPQuery(Of tPrikazPolozka)(Uow)
                                         Join mz In New XPQuery(Of tPamMzdyVypocet)(Uow) On pr.OidPracPomeru Equals mz.PracPomer.Oid And pr.Mesiac Equals mz.Mesiac And pr.Rok Equals mz.Rok
                                         Where mz.Mesiac = lMesiac And mz.Rok = lRok Order By mz.PracPomer.Cislo
                                         Select New ZozZamestnancov With {.PriezviskoMenoTitul = mz.PracPomer.Zamestnanec.PriezviskoMenoTitul,
                                           .Cislo = mz.PracPomer.Cislo, .NaPrikaze = pr.Ciastka, .NaUcet = mz.NaUcet}).ToList.Where(Function(x) x.NaPrikaze <> x.NaUcet).ToList

                nesediaceVyplaty = CType(zoznamNesediacich, List(Of ZozZamestnancov))

                ' A window left from an earlier call is closed and dropped, so a fresh InfoList is
                ' always built below.
                If Not lInfoList Is Nothing Then
                    lInfoList.CloseWindow()
                    lInfoList = Nothing
                End If

                If lInfoList Is Nothing Then lInfoList = New Fw.Win.InfoList(CType(Uow.AplikaciaData.odkazAplikaciaWin, Fw.Win.AplikaciaWin))
                lInfoList.NastavNadpis("Upozornenia pri vytváraní prevodného príkazu!")

                For Each itm In nesediaceVyplaty
                    lInfoList.PridajRiadok(String.Format("{0}-{1} na príkaze {2} EUR čiastka na účet {3}", itm.Cislo, itm.PriezviskoMenoTitul, itm.NaPrikaze, itm.NaUcet), "Skontrolujte výpočet a príkaz!", EnumObrazok.Upozornenie)
                Next
                lInfoList.ShowDialogWindow()
                lInfoList.CloseWindow()
            End If
            ' Reached for both zero and negative differences; with zero no dialog appears, and in
            ' both cases the checkbox is cleared.
            BCalcEditMzdy.EditValue = rozdiel
            BCheckEditMzdy.Checked = False
        End If
    End Sub
#End Region

End Class
End Namespace
