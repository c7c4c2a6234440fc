' Event handlers for an edit form that keep two collections, xpFV and xpFD, and their totals in
' step with the user's inputs. A due-date choice filters both collections on the related Saldo due
' date, then rebuilds and recalculates everything.
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVzajomnyZapocet
    Inherits Fw.Win._frmEditDetail

    Private Sub BDateEditDatumSpl_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatumSpl.EditValueChanged
        Dim filter As CriteriaOperator = Nothing
        ' Does nothing until both collections exist. If the date is empty, filter stays Nothing,
        ' which removes filtering from both.
        If xpFV Is Nothing Or xpFD Is Nothing Then
            Return
        End If
        If Fw.Data.DataSpolFun.MaHodnotu(BDateEditDatumSpl.EditValue) Then
            Dim dt As Date = Convert.ToDateTime(BDateEditDatumSpl.EditValue)
            ' dt.Date drops the time part, so an item due on the chosen day still passes.
            filter = CriteriaOperator.Parse(String.Format("{0}.{1} <= ?", "Saldo", "DatumSplatnosti"), dt.Date)
        End If
        xpFV.Filter = filter
        xpFD.Filter = filter
        ' These run only after both filters are set, so recalculation follows the new filter.
        PripravZapocty()
        SpocitajVsetko()
    End Sub

    Private Sub BCalcEditRozdiel_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditRozdiel.EditValueChanged
        Dim rozdiel As Decimal = Convert.ToDecimal(BCalcEditRozdiel.EditValue)
        ' Only an exact zero difference shows black. Any other value is shown in red.
        If rozdiel = 0 Then
            BCalcEditRozdiel.Properties.AppearanceReadOnly.ForeColor = Color.Black
        Else
            BCalcEditRozdiel.Properties.AppearanceReadOnly.ForeColor = Color.Red
        End If
    End Sub

    Private Sub BDateEditDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatum.EditValueChanged
        If xpFV Is Nothing Or xpFD Is Nothing Then
            Return
        End If
        SpocitajGridFV()
        BGridControlFV.Select()
        BGridControlFD.Select()
    End Sub

    Private Sub BarButtonItemVynulovat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVynulovat.ItemClick
        VynulovatZadaneHodnoty()
    End Sub

    Private Sub BSimpleButtonVynulovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVynulovat.Click
        VynulovatZadaneHodnoty()
    End Sub

    Private Sub EditVzajomnyZapocet_AfterSave() Handles Me.AfterSave
        ' Payments are generated only after a save and a yes answer, using the same unit of work
        ' as the save.
        If Fw.Win.Info.Yn("Generovať úhrady?") Then
            uPanelGridVzajomnyZapocet.GenerovatUhrady(EditObjectVzajomnyZapocet, AplikaciaWin, Uow, Me)
        End If
    End Sub

    Private Enum eAkoDopocitat As Integer
        FV = 0
        FD = 1
    End Enum
End Class
End Namespace
