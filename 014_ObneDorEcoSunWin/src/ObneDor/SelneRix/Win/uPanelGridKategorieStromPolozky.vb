' Accepts drops of DragSelectedRow data onto the grid, passes them with the current tree node to
' the owning uPanelKategorieStrom, then refreshes the grid. Setting ParentNode also shows that
' node's first-column text in the main panel's label.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid

Namespace Global.ObneDor.EcoSun.Win
Public Class uPanelGridKategorieStromPolozky
    Public parentPanelMainKategorie As MainPanelKategorieStrom
    Private _parentNode As TreeListNode
    Public ouPanelKategorieStrom As uPanelKategorieStrom


    Public Property ParentNode As TreeListNode
        Set(value As TreeListNode)
            _parentNode = value
            If _parentNode IsNot Nothing Then
                ' parentPanelMainKategorie must already be assigned, or this line fails.
                parentPanelMainKategorie.BLabel1.Text = _parentNode.GetDisplayText(0)
            End If
        End Set
        Get
            Return _parentNode
        End Get
    End Property
    Private Sub grid_DragDrop(sender As Object, e As DragEventArgs) Handles GridControl.DragDrop
        XpoInsert(sender, e)
    End Sub
    Private Sub XpoInsert(sender As Object, e As DragEventArgs)
        ' Drops in any other format are ignored and the grid is not refreshed.
        If e.Data.GetDataPresent(GetType(DragSelectedRow)) Then
            Dim Node As TreeListNode = ParentNode
            ' Node is Nothing if ParentNode was never set, and it is passed on as is.
            ouPanelKategorieStrom.NaplnZDragDropu(e, Node)
            RefreshGrid()
        End If
    End Sub

End Class
End Namespace
