' Recalculates the B4 to B8 rows of the 2019 layout and keeps dependent controls enabled or
' visible as check boxes change. PrepocitajRiadok8_2019 clamps successive running totals of B4
' through B7 at zero, writing the sum of the earlier rows into the row that pushed the total
' negative. It also adds summed M3_964 amounts from dcx_pmv for the current application year and
' period into BA_2019. Validating the bonus amount defers PrepocitajZiadostiMesPrehladu_2019,
' which rebuilds entries of the shared lVyp array from editor values.
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraLayout.Utils

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Interfaces

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Pam
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    Private Sub PrepocitajRiadok8_2019()
        ' 14.5.2024 vstupuje len riadok 6 no zoberieme skutocne hodnoty z realcalc-ov
        ' riadok B4+B5+B6>0
        Dim lrc As Decimal = CDec(B4_2019.EditValue) + CDec(B5_2019.EditValue)
        ' When B4+B5 is not positive, B5 takes B4's value and B6 and B7 are cleared. For example,
        ' B4=-100 and B5=30 give -70, so B5 becomes -100.
        If lrc <= 0 Then
            B5_2019.EditValue = B4_2019.EditValue
            lrc = 0
            B6_2019.EditValue = 0
            B7_2019.EditValue = 0
        End If
        ' BA uses the absolute value of B5 after any adjustment above, so B5=-100 yields 100.
        BA_2019.EditValue = Math.Abs(CDec(B5_2019.EditValue))

        ' k zamestnaneckej premii
        Dim lstPremia = (From b In dcx_pmv
                    Where b.Rok = CInt(Uow.AplikaciaData.ROT.AppRok.Rok) AndAlso
                   b.Mesiac = Uow.AplikaciaData.ROT.Obdobie).Select(Function(b) New With {b.Rok, b.Mesiac, b.PracPomer, b.VymeriavaciZakladDane, b.Dan, b.RocneZuctovanieDane, b.DanovyBonus, b.DanovyBonusRZD, b.M3_964, b.ZamestnaneckaPremia}).ToList()
        ' An empty result sums to 0, and the check below also ignores negative totals, so BA is
        ' only ever increased.
        Dim lvstP = lstPremia.Sum(Function(x) x.M3_964)
        If lvstP > 0 Then
            BA_2019.EditValue = CDec(BA_2019.EditValue) + lvstP
        End If

        ' riadok B7
        ' (riadok B4+B5+B6)>0 - riadok B6 je tu rovne hodnote z elsp
        Dim lrc7 As Decimal = CDec(B4_2019.EditValue) + CDec(B5_2019.EditValue) + CDec(B6_2019.EditValue)
        ' If B4+B5+B6 is not positive, B6 is overwritten with B4+B5 and B7 is cleared. For
        ' example, 200, -50 and -300 give -150, so B6 becomes 150.
        If lrc7 <= 0 Then
            B6_2019.EditValue = CDec(B4_2019.EditValue) + CDec(B5_2019.EditValue)
            lrc7 = 0
            B7_2019.EditValue = 0
        End If

        ' riadok B8_2019
        ' (riadok B4+B5+B6+B7) <= 0
        Dim lrc8 As Decimal = CDec(B4_2019.EditValue) + CDec(B5_2019.EditValue) + CDec(B6_2019.EditValue) + CDec(B7_2019.EditValue)
        ' For example, B4=100, B5=0, B6=0 and B7=-120 give -20, so B8 ends at 0 and B7 becomes
        ' 100.
        If lrc8 <= 0 Then
            lrc8 = 0
            B7_2019.EditValue = CDec(B4_2019.EditValue) + CDec(B5_2019.EditValue) + CDec(B6_2019.EditValue)
        End If

        B8_2019.EditValue = lrc8
    End Sub

    Private Sub BCheckEditPoZamestnancoch_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPoZamestnancoch.CheckedChanged
        If BCheckEditPoZamestnancoch.Checked = True Then
            ' The month selector is hidden while per-employee output is checked.
            LayoutMesiac.Visibility = LayoutVisibility.Never
        Else
            LayoutMesiac.Visibility = LayoutVisibility.Always
        End If

    End Sub

    Private Sub BCheckEditBonusUroky_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditBonusUroky.CheckedChanged
        BCalcEditVratitBonusUroky.Enabled = BCheckEditBonusUroky.Checked
        ' Re-evaluated here because this check box is one of the conditions for the payment-method
        ' controls.
        NastavSposobPoukazaniaUcet()
    End Sub
    Private Sub NastavSposobPoukazaniaUcet()
        ' The account lookup is enabled only when the group is enabled and its second option
        ' (index 1) is selected.
        BRadioGroupSposobPoukazaniaDanovehoBonusu.Enabled = (BCheckEditBonusUroky.Checked OrElse BCheckEditPoukazanieBonusu.Checked) OrElse BCheckEditZamPremia.Checked
        BLookUpEditXpcBonusUcet.Enabled = BRadioGroupSposobPoukazaniaDanovehoBonusu.Enabled AndAlso BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = 1
    End Sub

    Private Sub BCalcEditBonusSuma_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BCalcEditBonusSuma.Validating
        ' Queued with BeginInvoke so the recalculation runs on the UI thread after the Validating
        ' event returns, not inside it.
        Me.BeginInvoke(New InvokeDelegate(AddressOf PrepocitajZiadostiMesPrehladu_2019))
    End Sub
    Private Sub PrepocitajZiadostiMesPrehladu_2019()
        ' na zaklade vypoctov z elDP
        lVyp(20) = lVyp(16) * -1
        ' Each block follows the same pattern: the result is the negated source entry plus the
        ' editor amount. For example, lVyp(16)=40 and a bonus of 15 give lVyp(20)=-25.
        lVyp(23) = BCalcEditBonusSuma.EditValue
        lVyp(20) += lVyp(23)  ' vratane ostatneho do zamestnaneckej premie

        lVyp(22) = lVyp(17) * -1
        lVyp(24) = BCalcEditZamPremiaSuma.EditValue
        lVyp(22) += CDec(BCalcEditZamPremiaSuma.EditValue)    ' vratane ostatneho do zamestnaneckej premie


        ' Same pattern using lVyp(25) and the interest bonus editor, stored into lVyp(27).
        lVyp(27) = lVyp(25) * -1
        lVyp(26) = BCalcEditVratitBonusUroky.EditValue
        lVyp(27) += CDec(BCalcEditVratitBonusUroky.EditValue)    ' vratane ostatneho do zamestnaneckej premie
    End Sub
    Private Sub BCheckEditPoStrediskach_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPoStrediskach.CheckedChanged
        NastavenieVyberuCenyPrace()
    End Sub

    Private Sub NastavenieVyberuCenyPrace()
        ' The by-type-of-employment check box takes precedence. The by-centre check box is
        ' consulted only when it is cleared.
        If BCheckEditPodlaDruhuZamestnania.Checked = True Then
            LayoutZaStrediska.Visibility = LayoutVisibility.Never
            LayoutIbaCenaPrace.Visibility = LayoutVisibility.Never
            esiPoStrediskach.Visibility = LayoutVisibility.Never
            esiPotrediskach01.Visibility = LayoutVisibility.Never
            LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
            BLayoutControlPodlaDruhu.Visibility = LayoutVisibility.Always
            esiCenaPracePodlaDruhu.Visibility = LayoutVisibility.Always
        Else
            If BCheckEditPoStrediskach.Checked = True Then
                BLayoutControlPodlaDruhu.Visibility = LayoutVisibility.Never
                esiCenaPracePodlaDruhu.Visibility = LayoutVisibility.Never
                LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                LayoutZaStrediska.Visibility = LayoutVisibility.Always
                ' OnlyInRuntime shows this item when the form runs but not at design time.
                LayoutIbaCenaPrace.Visibility = LayoutVisibility.OnlyInRuntime
                esiPoStrediskach.Visibility = LayoutVisibility.Always
                esiPotrediskach01.Visibility = LayoutVisibility.Always
            Else
                LayoutZaStrediska.Visibility = LayoutVisibility.Always
                LayoutIbaCenaPrace.Visibility = LayoutVisibility.Always
                esiPoStrediskach.Visibility = LayoutVisibility.Always
                esiPotrediskach01.Visibility = LayoutVisibility.Always
                LayoutPracovnyPomer.Visibility = LayoutVisibility.Always
                BLayoutControlPodlaDruhu.Visibility = LayoutVisibility.Always
                esiCenaPracePodlaDruhu.Visibility = LayoutVisibility.Always
            End If
        End If
    End Sub
End Class
End Namespace
