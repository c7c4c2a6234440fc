' Displays tPamKmenParametre records in a grid. On load it opens a unit of work, binds a server
' collection source over that type to UPanelGridParametreZamestnanca, and sets view mode, with
' printing hidden and edit buttons off.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class GridParametrePamKmen
    Inherits bXtraForm

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Runs the one-argument constructor first, so InitializeComponent completes before the
        ' form mode is copied from the given parameters.
        Me.new(lAplikaciaWin)


        GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim uow As New UnitOfWorkEcosunPam(Me.AplikaciaData)
        Dim xpcol As New XPServerCollectionSourceSun(uow, GetType(tPamKmenParametre))

        Me.UPanelGridParametreZamestnanca.InitAsParent(xpcol, Nothing, Me.AplikaciaWin, False, False)
        ' This is True here, whereas the tKmenParametre grid sets it False.
        Me.UPanelGridParametreZamestnanca.jePrezeraciMod = True
        Me.UPanelGridParametreZamestnanca.BarSubItemTlac.Visibility = BarItemVisibility.Never

        Me.UPanelGridParametreZamestnanca.PovolitEditTlacitka(False)
    End Sub

End Class
End Namespace
