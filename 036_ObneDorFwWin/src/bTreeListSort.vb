' Subclasses the DevExpress TreeList for the toolbox. It carries the same public Nastavovac,
' pomUow and typdat members as bGridViewSort but handles no events. The constructor only disables
' the focused-cell appearance, and no field is read inside this class.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports System.Windows.Forms
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.SpolFun
<ToolboxBitmap(GetType(TreeList))>  _
<ToolboxItem(True)> Public Class bTreeListSort
    Inherits TreeList
    Public Property Nastavovac() As Boolean
    Public pomUow As UnitOfWorkSun = Nothing
    Public typdat As Type = Nothing
    Dim isHeaderPanelButtonHotTracked As Boolean = False
    Private downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Nothing
    Public Sub New()
        Me.OptionsSelection.EnableAppearanceFocusedCell = False
    End Sub
End Class
