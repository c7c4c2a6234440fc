' Declares a panel class whose handler for its own Load event runs no code.
Imports DevExpress.XtraBars.Localization
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.Fw.Base

Public Class uPanelGridExternyPristup
    Private Sub uPanelGridProjekt_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
