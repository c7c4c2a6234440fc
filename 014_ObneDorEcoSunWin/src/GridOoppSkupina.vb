' Shows a grid of tOoppNarokSkupina records. The grid is bound on Load, through a new unit of work
' and a server-side collection source passed to uPanelGridOoppKarta.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class GridOoppSkupina : Inherits bXtraFormEcoSun

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub


    Private Sub GridOoppKarta_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each load builds its own unit of work, which the collection source uses.
        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim CollSource As New XPServerCollectionSourceSun(uow, GetType(tOoppNarokSkupina))
        Me.uPanelGridOoppKarta.InitAsParent(CollSource, Nothing, AplikaciaWin, False, False)
    End Sub

End Class
