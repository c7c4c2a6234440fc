' Shows tDph records in the UPanelGridEcoSunPredkontacie panel, with EditDph as the editor for a
' row.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class GridSuhrnnyPolozky

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.Pricovnik

    Private Sub GridTypPohybu_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ldatauow As New Data.UnitOfWorkEcoSun(AplikaciaData)

        'Prvy Panel
        Dim lDataSourcePredkontacie As New Fw.Data.XPServerCollectionSourceSun(ldatauow, GetType(Data.tDph))
        ' The server-side collection is bound to a new unit of work created for this form on each
        ' Load.
        UPanelGridEcoSunPredkontacie.InitAsParent(lDataSourcePredkontacie, GetType(EditDph), Me.AplikaciaWin, False, False)
    End Sub


End Class
End Namespace
