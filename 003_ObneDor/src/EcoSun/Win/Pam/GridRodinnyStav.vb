' Shows tRodinnyStav records in a panel grid, loaded on form load through a server-side collection
' source and edited with EditRodinnyStav.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class GridRodinnyStav
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        'Toto volanie je vyžadované Návrhárom Windows Form.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' The mode comes from the parameters just stored, so passing Nothing throws here.
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load creates its own unit of work, which the grid's collection source uses.
        Dim uow As New UnitOfWorkEcosunPam(AplikaciaData)
        Dim ixSGrid As New XPServerCollectionSourceSun(uow, GetType(tRodinnyStav))
        UPanelGridRodinnyStav1.InitAsParent(ixSGrid, GetType(EditRodinnyStav), AplikaciaWin, False, False)
    End Sub


End Class
End Namespace
