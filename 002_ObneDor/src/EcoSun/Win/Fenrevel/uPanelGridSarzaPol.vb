' Grid panel whose load handler stops early in design mode, and which closes any open cell editor
' when the grid is entered.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridSarzaPol
    Inherits uPanelGrid
     
    Private Sub chh(sender As Object, e As EventArgs) Handles Me.Load
        If ObneDor.Fw.Base.Systemove.IsDesignMode() Then Exit Sub

    End Sub

    Public Overrides Sub EnterVGride() 
        ' Posts the active cell editor's pending value before the editor closes.
        GridView.CloseEditor() 
    End Sub
End Class
End Namespace
