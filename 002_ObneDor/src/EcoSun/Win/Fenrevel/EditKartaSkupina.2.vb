' Edit form for a group card, working with the inherited detail-form base. On load it shows the
' first tab in standard edit mode. It unlocks one layout group only while the number field has
' text. It formats eight price editors with the same two-decimal mask, and enables each only when
' its global price setting is not automatic. It limits the premises lookup to the organisation
' picked as main supplier, and clears a premises choice that no longer fits.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditKartaSkupina
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub EditKarta_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Only standard edit mode resets to the first tab; other modes keep the tab the designer
        ' or base class left selected.
        If EditMod = ObneDor.Fw.Win.EditMod.editStandard Then TabbedControlGroup1.SelectedTabPageIndex = 0
    End Sub

    Private Sub BTextEditCislo_EditValueChanged(sender As Object, e As System.EventArgs) Handles BTextEditCislo.EditValueChanged
        ' Both Nothing and an empty string disable the group, so its fields stay locked until a
        ' number is entered.
        LayoutControlGroup3.Enabled = Not String.IsNullOrEmpty(BTextEditCislo.Text)
    End Sub

    Private Sub NastavFormatPoli()
        ' "n2" is the standard .NET numeric format with two decimals; using it as the display
        ' format too means, for example, 1234.5 shows as 1,234.50 (separators depend on the
        ' current culture).
        Dim EditMask As String = "n2"

        With BCalcEditCena1.Properties.Mask
            .EditMask = EditMask
            .UseMaskAsDisplayFormat = True
        End With
        With BCalcEditCena2.Properties.Mask
            .EditMask = EditMask
            .UseMaskAsDisplayFormat = True
        End With
        With BCalcEditCena3.Properties.Mask
            .EditMask = EditMask
            .UseMaskAsDisplayFormat = True
        End With
        With BCalcEditCena4.Properties.Mask
            .EditMask = EditMask
            .UseMaskAsDisplayFormat = True
        End With
        With BCalcEditCena5.Properties.Mask
            .EditMask = EditMask
            .UseMaskAsDisplayFormat = True
        End With
        With BCalcEditCena6.Properties.Mask
            .EditMask = EditMask
            .UseMaskAsDisplayFormat = True
        End With
        With BCalcEditCena7.Properties.Mask
            .EditMask = EditMask
            .UseMaskAsDisplayFormat = True
        End With
        With BCalcEditCena8.Properties.Mask
            .EditMask = EditMask
            .UseMaskAsDisplayFormat = True
        End With
    End Sub
    Private Sub NastavDizajnPoli()
        ' All eight editors get this same flag value.
        Dim nap As Boolean = True

        With CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
            BCalcEditCena1.NezobrazovatNulu = nap
            ' Each editor follows its own numbered setting, so CharakterCeny3 = Automatika
            ' disables only BCalcEditCena3.
            BCalcEditCena1.Enabled = (.CharakterCeny1 <> eCharakterCeny.Automatika)
            BCalcEditCena2.NezobrazovatNulu = nap
            BCalcEditCena2.Enabled = (.CharakterCeny2 <> eCharakterCeny.Automatika)
            BCalcEditCena3.NezobrazovatNulu = nap
            BCalcEditCena3.Enabled = (.CharakterCeny3 <> eCharakterCeny.Automatika)
            BCalcEditCena4.NezobrazovatNulu = nap
            BCalcEditCena4.Enabled = (.CharakterCeny4 <> eCharakterCeny.Automatika)
            BCalcEditCena5.NezobrazovatNulu = nap
            BCalcEditCena5.Enabled = (.CharakterCeny5 <> eCharakterCeny.Automatika)
            BCalcEditCena6.NezobrazovatNulu = nap
            BCalcEditCena6.Enabled = (.CharakterCeny6 <> eCharakterCeny.Automatika)
            BCalcEditCena7.NezobrazovatNulu = nap
            BCalcEditCena7.Enabled = (.CharakterCeny7 <> eCharakterCeny.Automatika)
            BCalcEditCena8.NezobrazovatNulu = nap
            BCalcEditCena8.Enabled = (.CharakterCeny8 <> eCharakterCeny.Automatika)
        End With
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' The base-class helper handles every layout upgrade.
        LayoutUpgradeReset(sender, e)
    End Sub
    Private Sub BSearchLookUpHlavnyDodovatel_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpHlavnyDodovatel.EditValueChanged
        ' Every change of supplier re-filters the premises list.
        NastavFilterPodlaOrganizacie(BLookUpEditXnoPrevadzka, BSearchLookUpHlavnyDodovatel)
    End Sub
    Private Sub NastavFilterPodlaOrganizacie(ByVal LookUp As bLookUpEditXno, LookUpOrg As bSearchLookUpEditLinq)
        ' With no data source there is no XPView to filter.
        If IsNothing(LookUp.Properties.DataSource) Then Return

        If MaHodnotu(LookUpOrg.EditValue) Then
            ' A "-" text skips filtering; Option Compare Text makes this check case-insensitive.
            If LookUpOrg.Text <> "-" Then
                CType(LookUp.Properties.DataSource, DevExpress.Xpo.XPView).Criteria = _
                    CriteriaOperator.Parse("Organizacia.Oid=?", LookUpOrg.EditValue)
                ' Premises are cleared only when the organisation really changed from a previous
                ' value, so the first assignment on load keeps the stored premises.
                If LookUpOrg.OldEditValue <> LookUpOrg.EditValue Then
                    If LookUpOrg.OldEditValue IsNot Nothing Then LookUp.EditValue = Nothing
                End If
            End If
        Else
            ' The "False" criterion matches no rows, so the list empties while no organisation is
            ' chosen.
            CType(LookUp.Properties.DataSource, DevExpress.Xpo.XPView).Criteria = _
                CriteriaOperator.Parse("False")
            BLookUpEditXnoPrevadzka.EditValue = Nothing
        End If
    End Sub

End Class
End Namespace
