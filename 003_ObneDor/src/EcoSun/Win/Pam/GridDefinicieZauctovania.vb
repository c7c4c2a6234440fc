' On load, opens a unit of work, wraps the tPamDefinicieZauctovania records in a server-side
' collection source and passes it to the embedded grid panel with EditDefiniciaZauctovania as its
' edit form. The panel's print submenu is then hidden.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Linq.Helpers

Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pam
Public Class GridDefinicieZauctovania
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub GridDefinicieZauctovania_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim uow As EcoSun.Data.UnitOfWorkEcosunPam = New EcoSun.Data.UnitOfWorkEcosunPam(AplikaciaData)

        ' The collection reads through the unit of work created above, so that unit of work must
        ' stay alive while the grid uses it.
        Dim collection As Fw.Data.XPServerCollectionSourceSun = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(EcoSun.Data.tPamDefinicieZauctovania))

        Me.UPanelGridDefinicieZauctovania1.InitAsParent(collection, GetType(EditDefiniciaZauctovania), Me.AplikaciaWin, False, False)
        ' Printing is not offered from this grid.
        Me.UPanelGridDefinicieZauctovania1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

End Class
End Namespace
