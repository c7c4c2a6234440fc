' Grid form that, on load, builds a server-mode source of tPamDanSadzba records over a new unit of
' work and initializes the grid panel with it and the EditDanSadzba type.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pam
Public Class GridDanSadzba
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        Call InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chains to the other constructor so the components exist before the parameters and form
        ' mode are applied.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridDanSadzba_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim oUow As New UnitOfWorkEcosunPam(Me.AplikaciaData)
        Dim xpSource = New XPServerCollectionSourceSun(oUow, GetType(tPamDanSadzba))

        UPanelGridDanSadzba.InitAsParent(xpSource, GetType(EditDanSadzba), AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
