Imports ObneDor.Fw.Win

Public Class GridKategoriaPripadu
    Inherits bXtraFormEcoSun

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)

        ' Chains to the designer constructor first, so the controls exist before the parameters
        ' and form mode are set.
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only under AldeRix is the title replaced; otherwise the title from resources stays.
        If Me.AplikaciaData.SpolocneAppData.AldeRix Then
            Me.Text = "Typy nosičov"
        End If

        Dim uow As EcoSun.Data.UnitOfWorkEcoSun = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim ISourceHS As New Fw.Data.XPServerCollectionSourceSun(uow, GetType(EcoSun.Data.tKategoriaPripadu))
        UPanelGridHS.InitAsParent(ISourceHS, GetType(EditKategoriaProjektu), Me.AplikaciaWin, False, False)

    End Sub
End Class
