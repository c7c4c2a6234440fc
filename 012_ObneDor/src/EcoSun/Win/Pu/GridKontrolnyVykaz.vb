' Shows the VAT control statements ("Kontrolné výkazy DPH") as a read-only parent grid, with a
' child grid of their rows below it. On load, a new unit of work feeds a server-side collection of
' tKontrolnyVykaz to the parent panel, and then the child panel is attached to that parent.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class GridKontrolnyVykaz
    Inherits bXtraFormEcoSun
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.KontorloVykazy

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

    End Sub
    Private Sub GridUcetSyntetika_Load(sender As Object, e As EventArgs) Handles Me.Load
        UrobNadpisRot("Kontrolné výkazy DPH", True)
        UPanelGridVykaz.NedavatMesiacDoTextu = True

        Dim lUowEcoSun As New UnitOfWorkEcoSun(AplikaciaData)
        Dim xpSource As New XPServerCollectionSourceSun(lUowEcoSun, GetType(tKontrolnyVykaz))
        UPanelGridVykaz.InitAsParent(xpSource, GetType(EditKontrolnyVykaz), AplikaciaWin, False, False)
        ' Creating and editing are both disabled, and the new, edit and copy buttons are hidden,
        ' so no statements can be added or changed from this grid.
        UPanelGridVykaz.NovyDisabled = True
        UPanelGridVykaz.OpravaDisabled = True
        UPanelGridVykaz.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridVykaz.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridVykaz.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        UPanelGridVykaz.dajPrezeranie()


        ' This must run after the parent panel is initialised, because the child panel is bound to
        ' UPanelGridVykaz through its "Riadky" member.
        UPanelGridRiadky.InitAsChildPanel(UPanelGridVykaz, "Riadky", GetType(EditKontrolnyVykazRiadky), AplikaciaWin, True, False)

    End Sub

End Class
End Namespace
