' Grid form listing tPalivo records; on load it binds a server-side collection to the grid panel,
' which opens EditPalivo for editing, and the parameterised constructor also copies its form mode.
Namespace EcoSun.Win.Esc
Public Class GridPalivo
    Inherits bXtraFormEcoSun


    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        ' Chaining runs InitializeComponent before GridFormParam is assigned and read.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridKmen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim oUow As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim lXpServerCollectionSource As New Fw.Data.XPServerCollectionSourceSun(oUow, GetType(Data.tPalivo))

        ' Semicolon-separated list limiting displayed columns.
        lXpServerCollectionSource.DisplayablePropertiesSun = "PalivoKod;PalivoNazov"
        Me.UPanelGridPalivo.InitAsParent(lXpServerCollectionSource, GetType(EditPalivo), Me.AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
