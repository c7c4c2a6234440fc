' On load, this form builds a server-mode collection of tUctZavDefinicia records, shows it in a
' parent grid panel, and chains two child panels beneath it, one for rows and one for details.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Public Class GridUctZavDefinicia
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.PUServis

        Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            InitializeComponent()
    End Sub

        Private Sub GridPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim oUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim oSource As New Fw.Data.XPServerCollectionSourceSun(oUow, GetType(tUctZavDefinicia))

        Me.UPanelGridVykaz.InitAsParent(oSource, GetType(EditUctZavDefinicia), Me.AplikaciaWin, False, False)
        ' This call receives the already-initialized parent panel, so it must run after
        ' InitAsParent. The details panel below depends on this panel in the same way.
        Me.UPanelGridRiadky.InitAsChildPanel(Me.UPanelGridVykaz, "Riadky", GetType(EditUctZavDefiniciaRiadok), Me.AplikaciaWin, False, False)
        Me.UPanelGridDetaily.InitAsChildPanel(Me.UPanelGridRiadky, "Detaily", GetType(EditUctZavDefiniciaDetail), Me.AplikaciaWin, False, False)

    End Sub


End Class
End Namespace
