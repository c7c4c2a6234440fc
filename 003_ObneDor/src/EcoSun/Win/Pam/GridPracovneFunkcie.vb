Namespace EcoSun.Win.Pam
Public Class GridPracovneFunkcie
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As FW.Win.GridFormParametre)
        ' Chaining runs InitializeComponent before the parameters are applied.
        Me.New(lAplikaciaWin)
        ' Add any initialization after the InitializeComponent() call.
        GridFormParam = lGridFormParametre
        ' lGridFormParametre must not be Nothing, since the form mode is read from it.
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim uow As Data.UnitOfWorkEcosunPam = New Data.UnitOfWorkEcosunPam(AplikaciaData)
        Dim vGridSource As New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tCisPracFunkciaPam))
        ' Opening a grid record shows the EditPracovnaFunkcia window.
        UPanelGridPracovneFunkcie1.InitAsParent(vGridSource, GetType(ObneDor.EcoSun.Win.Pam.EditPracovnaFunkcia), Me.AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
