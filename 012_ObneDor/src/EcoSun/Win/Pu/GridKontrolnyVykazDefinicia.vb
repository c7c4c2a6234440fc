' On load, builds a three-level master-detail view: a server-side collection of report definitions
' fills the parent grid, and each child grid shows a collection taken from the current row of the
' grid above it.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win 
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
Public Class GridKontrolnyVykazDefinicia

    Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.KontrolnyVykazDefinicia

    Sub New(lAplikaciaWin As AplikaciaWin)

        ' Volá sa pri vytvorení dizajnéra.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()


    End Sub

    Private Sub GridUcetSyntetika_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every grid reads through this single unit of work, which the parent's collection source
        ' wraps.
        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim oXpCollSourceDoklad As New XPServerCollectionSourceSun(lUow, GetType(tKontrolnyDefiniciaVykaz))
        UPanelGridVykaz.InitAsParent(oXpCollSourceDoklad, GetType(EditKontrolnyVykazDefinicia), AplikaciaWin, False, False)
        ' The parent panel must be initialised before this call, because the child binds to the
        ' parent's KvRiadky property.
        UPanelGridRiadky.InitAsChildPanel(UPanelGridVykaz, tKontrolnyDefiniciaVykaz.Fields.KvRiadky.PropertyName, GetType(EditKontrolnyVykazDefiniciaRiadky), AplikaciaWin, False, False)
        ' Unlike the line above, the property name is passed as a plain string, not a generated
        ' field name.
        UPanelGridDetaily.InitAsChildPanel(UPanelGridRiadky, "KontrolnyDetaily", GetType(EditKontrolnyVykazDefiniciaDetail), AplikaciaWin, False, False)


    End Sub


End Class
End Namespace
