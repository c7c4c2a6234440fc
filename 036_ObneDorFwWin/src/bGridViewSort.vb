' Extends the DevExpress grid view so that a left or right mouse press computes hit info at the
' cursor and hands it to bGridView.DoShowMenu together with this view. Mouse moves and
' row-indicator drawing are passed to bGridView helpers, and both helpers receive the same
' isHeaderPanelButtonHotTracked flag. The constructor turns off focused-cell highlighting and
' hides the group panel.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.SpolFun

<ToolboxBitmap(GetType(GridView))>  _
<ToolboxItem(True)> Public Class bGridViewSort
    Inherits GridView
    Public Property Nastavovac() As Boolean
    Public pomUow As UnitOfWorkSun = Nothing
    Public typdat As Type = Nothing
    ''' <summary>
    ''' Shared by the mouse-move and row-indicator handlers, so both helpers work from one hot-track
    ''' state for this view instance.
    ''' </summary>
    Dim isHeaderPanelButtonHotTracked As Boolean = False
    Private downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Nothing
    Private Sub bGridView_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Or evaluates both comparisons, and either button takes the same menu path; middle and
        ' extra buttons are ignored.
        If e.Button = MouseButtons.Left Or e.Button = MouseButtons.Right Then
            bGridView.DoShowMenu(Me.CalcHitInfo(New Point(e.X, e.Y)), Me)
        End If
    End Sub
    Private Sub gridView1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        bGridView.MouseMoveExtracted(sender, e, isHeaderPanelButtonHotTracked)
    End Sub
    Private Sub gridView1_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles Me.CustomDrawRowIndicator
        bGridView.CustomDrawRowIndicatorExtracted(e, isHeaderPanelButtonHotTracked)
    End Sub

    Public Sub New()
        Me.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.OptionsView.ShowGroupPanel = False
    End Sub


End Class
