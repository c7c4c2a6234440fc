' Displays tKmenParametre records in a grid. On load it opens a unit of work, wraps it in a server
' collection source and binds that to UPanelGridParametreOsoby, with printing hidden and edit
' buttons off.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Public Class GridParametreKmen
    Inherits bXtraForm


    Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chains to the base setup first, so InitializeComponent has run before GridFormParam is
        ' stored and the form mode is taken from it.
        Me.new(lAplikaciaWin)


        GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim uow As New UnitOfWorkEcosunPam(Me.AplikaciaData)
        Dim xpcol As New XPServerCollectionSourceSun(uow, GetType(tKmenParametre))

        Me.UPanelGridParametreOsoby.InitAsParent(xpcol, Nothing, Me.AplikaciaWin, False, False)
        ' Unlike the tPamKmenParametre grid, this panel is left out of view mode.
        Me.UPanelGridParametreOsoby.jePrezeraciMod = False
        Me.UPanelGridParametreOsoby.BarSubItemTlac.Visibility = BarItemVisibility.Never

        Me.UPanelGridParametreOsoby.PovolitEditTlacitka(False)
    End Sub
End Class
End Namespace
