' Shows tKarta cards in a grid inside an EditRegPokladnica form and hands cards to the form
' through OnExportToRP, either every card in the bound collection or only those marked X. On load
' it adds its bar items to the main bar, hides delete and refresh, hides PLU deletion for IKA
' devices and stores the form's register in rp. The two export buttons follow the grid's row
' count, set in PoInit and again on every count change.
Option Compare Text
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridRpKarta
Inherits uPanelGrid

    Private Class PrehladavanieKariet
        Inherits PrehladavaniePanelGridu
        Public Property VybraneKarty As New List(Of tKarta)

        ''' <summary>
        ''' Each row handed here is cast to tKarta and appended, so VybraneKarty only grows.
        ''' </summary>
        Protected Overrides Sub NastavRiadok(ByRef lRow As Object)
            VybraneKarty.Add(CType(lRow, tKarta))
        End Sub
    End Class

    Friend Event OnExportToRP(ByVal lZoznamKariet As List(Of tKarta))
    Friend Event ZmazaniePLUvRP()

    Private rp As tRP

    Private Sub uPanelGridRpKarta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not DesignMode Then
            PridajPolozkyNaHlavnyBar(BarIOERP, 1)
            VypniVsetko()
            BarButtonItemVymaz.Visibility = BarItemVisibility.Never
            BarButtonItemRefresh.Visibility = BarItemVisibility.Never
            ' The parent form must be an EditRegPokladnica, or this cast throws.
            If CType(Me.ParentForm, EditRegPokladnica).EditRP.Vyrobca = eVyrobcaRP.IKA Then
                BarButtonItemZmazPLU.Visibility = BarItemVisibility.Never
            End If
            OpravaDisabled = True
            Me.ObnovData(CType(Me.ParentForm, EditRegPokladnica).EditRP)
        End If
    End Sub

    Public Sub ObnovData(lRp As tRP)
        rp = lRp
    End Sub

    Public Overrides Sub PredInit()
        MyBase.PredInit()
        DC_Postfix = "RP"
    End Sub

    Public Overrides Sub PoInit()
        ' Set before the base PoInit, so base initialisation already runs with it on.
        Me.ChildpanelOznacovanieVX = True
        MyBase.PoInit()
        ' Exporting an empty grid is blocked here and kept in step by the GridRowCountChanged
        ' handler.
        BarButtonItemXToRP.Enabled = GridView.DataRowCount > 0
        BarButtonItemAllToRP.Enabled = GridView.DataRowCount > 0
    End Sub

    Private Sub BarButtonItemToRP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAllToRP.ItemClick
        Dim karty As New List(Of tKarta)
        ' Walks the whole bound collection rather than the view, so grid filtering does not narrow
        ' the export.
        For Each karta As tKarta In CType(GridControl.DataSource, XPCollectionSun(Of tKarta))
            karty.Add(karta)
        Next
        RaiseEvent OnExportToRP(karty)
    End Sub

    Private Sub BarButtonItemXToRP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemXToRP.ItemClick
        Dim karty As New List(Of tKarta)
        For Each karta As tKarta In CType(GridControl.DataSource, XPCollectionSun(Of tKarta))
            ' Option Compare Text makes this match "x" as well as "X"; an empty list is still
            ' raised.
            If karta.OznacX = "X" Then karty.Add(karta)
        Next
        RaiseEvent OnExportToRP(karty)
    End Sub

    Private Sub uPanelGridRpKarta_GridRowCountChanged() Handles Me.GridRowCountChanged
        BarButtonItemXToRP.Enabled = GridView.DataRowCount > 0
        BarButtonItemAllToRP.Enabled = GridView.DataRowCount > 0
    End Sub

    Private Function GetListOfPLU() As List(Of PLU)
        Return Nothing
    End Function

    Private Sub BarButtonItemZmazPLU_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmazPLU.ItemClick
        ' Carries no data; the form's handler decides what to delete.
        RaiseEvent ZmazaniePLUvRP()
    End Sub
End Class
End Namespace
