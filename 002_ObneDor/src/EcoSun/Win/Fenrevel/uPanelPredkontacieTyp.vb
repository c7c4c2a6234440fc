' Grid panel for tPredkontaciaOasis records: file export and import pass that type and this panel
' to SpolFunES, and a toolbar button regenerates the records through DatoveFunkcieOasis.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace EcoSun.Win.Fenrevel
Public Class uPanelPredkontacieTyp
    Inherits uPanelGrid

    Public Overrides Property ExportImport As Boolean = True

    Public Overrides Sub ExportDoSuboru()
        SpolFunES.ExportDoSuboru(GetType(tPredkontaciaOasis), Me)
    End Sub

    Public Overrides Sub ImportZoSuboru()
        SpolFunES.ImportZoSuboru(GetType(tPredkontaciaOasis), Me)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Fw.Win.AplikaciaWin.ProgressBarInit("Načítavam predkontácie", 100)
        DatoveFunkcieOasis.VytvorPredkontaciaOasisNovy(Me.oAplikaciaData)
        Fw.Win.AplikaciaWin.ProgressBarClose()

        ' The grid is refreshed only after the progress bar closes, so it reloads the regenerated
        ' records.
        Me.RefreshGrid()
    End Sub
End Class
End Namespace
