' Toggles in the grid's bar switch what the grid shows: one clears the data source's fixed filter
' and later puts back the copy kept in a field, the other sets or clears a view filter on the
' active flag.
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Helpers
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Public Class uPanelGridZaklMzdPolozky
    ''' <summary>
    ''' Holds the fixed filter removed while the all-items toggle is checked; stays Nothing until
    ''' the first check.
    ''' </summary>
    Private lCriteriaObdobia As CriteriaOperator = Nothing


    Private Sub BarCheckItemVsetkyPolozky_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemVsetkyPolozky.CheckedChanged

        If BarCheckItemVsetkyPolozky.Checked Then
            ' The filter is saved before it is cleared, so unchecking can put it back.
            lCriteriaObdobia = CType(GridControl.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria
            CType(GridControl.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = Nothing
        Else
            CType(GridControl.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = lCriteriaObdobia
        End If
        GridView.RefreshData()

    End Sub

    Private Sub BarCheckItemActivniZamestnanci_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemActivniZamestnanci.CheckedChanged
        If (BarCheckItemActivniZamestnanci.Checked = True) Then
            ' The True argument fills the "?" placeholder, so only rows whose
            ' PamPracovnyPomer.AktivnyPP is true remain.
            GridView.ActiveFilterCriteria = CriteriaOperator.Parse(String.Format("{0}.{1}=?", "PamPracovnyPomer", "AktivnyPP"), True)
        Else
            ' This clears the view's whole active filter, not only the condition set above.
            GridView.ActiveFilterCriteria = Nothing

        End If
    End Sub
End Class
End Namespace
