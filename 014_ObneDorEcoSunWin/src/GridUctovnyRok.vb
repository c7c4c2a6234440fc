''' <summary>
''' Shows accounting-year records (tUctovnyRok) in a grid panel and keeps the application's year
''' list in step with them. On load it opens a new unit of work, wraps it in a server-mode
''' collection source for tUctovnyRok and passes it to the panel with EditUctovnyRok as the edit
''' form. On closing it refills the year list from the panel's unit of work and has the main form
''' reload years.
''' </summary>
Public Class GridUctovnyRok

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Private Sub GridUctovnyRok_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ObneDor.EcoSun.Data.SpolocneAppDataEcoSun.NaplnZoznamRokov(UPanelGridUctovnyRok.Uow, AplikaciaData)
        ObneDor.Fw.Win.AplikaciaWin.MainForm.ReloadRoky()
    End Sub
    
    Private Sub GridUctovnyRok_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim VlastnyUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim CollectionSource As New ObneDor.Fw.Data.XPServerCollectionSourceSun
        CollectionSource = New ObneDor.Fw.Data.XPServerCollectionSourceSun(VlastnyUow, GetType(ObneDor.EcoSun.Data.tUctovnyRok))
        UPanelGridUctovnyRok.InitAsParent(CollectionSource, GetType(EditUctovnyRok), AplikaciaWin, False, False)
    End Sub
End Class
