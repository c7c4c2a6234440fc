' Binds a grid to monthly summary history up to the current period. The constructors set up the
' form and can apply grid parameters, and the load handler opens a new unit of work and passes the
' filtered collection to the grid panel.
Namespace EcoSun.Win.Pam
Public Class GridPrehladHistoria
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()

    End Sub
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        ' Chains to the first constructor so InitializeComponent runs before the grid parameters
        ' and form mode are applied.
        Me.New(lAplikaciaWin)


        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridPorucha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim lUnitOfWork = New ObneDor.EcoSun.Data.UnitOfWorkEcosunPam(Me.AplikaciaData)
        ' Only rows whose Mesiac is at most the current Obdobie are loaded, so with an Obdobie of
        ' 5 the months 1 through 5 appear.
        Dim lMesacnyPrehlad = New Fw.Data.XPServerCollectionSourceSun(lUnitOfWork, GetType(Data.tPamMesacnyPrehlad), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<=?", "Mesiac"), lUnitOfWork.AplikaciaData.ROT.Obdobie), False)
        Me.UPanelGridPrehladHistoria1.InitAsParent(lMesacnyPrehlad, Nothing, Me.AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
