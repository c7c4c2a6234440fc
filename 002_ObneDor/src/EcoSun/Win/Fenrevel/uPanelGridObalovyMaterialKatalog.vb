' Grid panel over stock records that returns the focused row as a tSklad and makes edit forms
' opened from it work inside the panel's unit of work without committing.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridObalovyMaterialKatalog
    Inherits uPanelGrid
    'POUZIJEM NA LOAD
    Protected OMCol As XPServerCollectionSourceSun
    Private lUow As UnitOfWorkEcoSun
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
    'VRATI VYBRANY ZAZNAM na editaciu
    Private Function VratEditSklad() As tSklad
        Dim lProdukcia As tSklad = Nothing

        ' For a LINQ source the row comes through the data helper; otherwise the focused view is
        ' cast to a GridView and its focused row handle is read.
        If IsLinqDatasource Then
            lProdukcia = CType(Data.GetFocusedDataObject(GridView), tSklad)
        Else
            lProdukcia = CType(GridControl.FocusedView.GetRow(CType(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tSklad)
        End If
        Return lProdukcia
    End Function
    Private Sub uPanelGridSklad_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
    End Sub
    Private Sub uPanelGridObalovyMaterialKatalog_PredEditFormCreate(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre) Handles Me.PredEditFormCreate
        ' The edit form neither commits nor opens its own unit of work, so its changes remain
        ' pending in Uow.
        EDP.Commit = False
        EDP.Uow = Uow
        EDP.UseMyUow = True
    End Sub
End Class
End Namespace
