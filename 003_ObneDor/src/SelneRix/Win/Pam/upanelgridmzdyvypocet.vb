' Narrows the grid's rows by application year, or by year and period, and opens a settings dialog
' for a selected tPamMzdyVypocet row. On load, the new, edit and copy toolbar buttons are hidden
' and disabled, and refresh stays available. The year toggle replaces the criteria on the grid's
' bound collection and then refreshes the view.
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class uPanelGridMzdyVypocet


    Private Sub uPanelGridMzdyVypocet_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BarButtonItemNovy.Visibility = BarItemVisibility.Never
        Me.BarButtonItemOprava.Visibility = BarItemVisibility.Never
        Me.BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
        Me.BarButtonItemNovy.Enabled = False
        Me.BarButtonItemOprava.Enabled = False
        NechcemNovyDvojklik = True
        NieBaseGridDvojklik = True
        Me.BarButtonItemRefresh.Visibility = BarItemVisibility.Always
        Me.BarButtonItemRefresh.Enabled = True
    End Sub

    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemCelyRok.CheckedChanged

        Dim criteria As CriteriaOperator

        ' When checked, rows are filtered by year only. When unchecked, they are also filtered by
        ' the current period Obdobie.
        If Me.BarCheckItemCelyRok.Checked Then

            criteria = CriteriaOperator.Parse($"{NameOf(tPamvyhodnot.Rok)}=?", CInt(Me.Uow.AplikaciaData.ROT.AppRok.Rok))
        Else
            criteria = CriteriaOperator.Parse($"{NameOf(tPamvyhodnot.Rok)}=? And {NameOf(tPamvyhodnot.Mesiac)}=?", CInt(Me.Uow.AplikaciaData.ROT.AppRok.Rok), Me.Uow.AplikaciaData.ROT.Obdobie)
        End If

        ' Assumes the grid is bound to an XPCollectionSun; any other data source makes this cast
        ' throw.
        Dim oCollection As XPCollectionSun = CType(Me.GridView.DataSource, XPCollectionSun)
        ' The year or period criteria is merged with the unit of work's filter on PracPomer, and
        ' the result replaces any earlier criteria.
        oCollection.Criteria = PamHsUzivatelFilter.SpojSCriteriaObjektuPracovnehoPomeru(Me.Uow, criteria, NameOf(tPamvyhodnot.PracPomer))

        Me.GridView.RefreshData()

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonNastaveniePrevykazy.ItemClick

        ' Does nothing when no row is selected. With several rows selected, only the first one is
        ' edited.
        If Me.GridView.SelectedRowsCount > 0 Then
            Dim obj As tPamMzdyVypocet = CType(Me.GridView.GetRow(Me.GridView.GetSelectedRows()(0)), tPamMzdyVypocet)
            Dim otEditDetailParametre As New EditDetailParametre With {.AplikaciaWin = oAplikaciaWin, .EditMod = EditMod.Edit, .EditObject = obj, .EditObjectType = GetType(tPamMzdyVypocet), .ParentObject = Nothing}
            Dim uPanelPripravaNastaveniePrevykazy As New NastaveniaPreVykazy(otEditDetailParametre)
            ' Modal call, so the panel waits until the dialog closes; its result is ignored.
            uPanelPripravaNastaveniePrevykazy.ShowDialog()

        End If

    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick

    End Sub
End Class
End Namespace
