' Specializes the EcoSun file grid panel so focused-row events still reach the base handler, while
' the grid-view reaction to them does nothing.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class uPanelGridFileWfs
    Inherits uPanelGridFileEcoSun

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Overloads Sub OnFocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)
        MyBase.OnFocusedRowChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Left empty, so focus changes cause no grid-view work in this panel, even when force is True.
    ''' </summary>
    Protected Overrides Sub GridViewFocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs, Optional force As Boolean = False)
    End Sub
End Class
