' Returns the form's last panel as a uPanelGrid, and is compiled only when UsePropGrid is defined.
#If UsePropGrid Then
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.Xpo.Helpers
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraVerticalGrid


Partial Public Class frmEditDetail
    Inherits bForm


#Region "Rozotvaracie "
    Public Function PoslednyPanel() As ObneDor.Fw.Win.uPanelGrid
        Dim lPanel As bPanel = PoslednyrByPanel()
        ' Nothing comes back when PoslednyrByPanel gives Nothing or a bPanel that is not a
        ' uPanelGrid.
        Return TryCast(lPanel, ObneDor.Fw.Win.uPanelGrid)
    End Function
#End Region
End Class
#End If
