' Shows a read-only master-detail overview of tKartaStavPozicia records, loaded on form load
' through a server-mode collection source, with a child grid showing each record's Polozky.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridSkladovePoziciePrehlad

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chains to the designer constructor so InitializeComponent runs before the parameters are
        ' stored.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' The form mode is taken from the passed parameters, so lGridFormParametre must not be
        ' Nothing.
        RezimFormu = GridFormParam.RezimFormu
    End Sub


    Private Sub Grid_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lXPServeCollectionSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uow, GetType(tKartaStavPozicia))

        UrobNadpisRot("Prehľad skladových pozícií", True)

        UPanelGrid.RokVisible = True
        UPanelGrid.DC_Postfix = "prehlad"
        ' The parent panel is initialized first because the child panel below binds to it.
        UPanelGrid.InitAsParent(lXPServeCollectionSource, Nothing, AplikaciaWin, False, False)
        UPanelGrid.VypniEdit = True
        UPanelGrid.ZakazEdit = True

        UPanelGridPol.DC_Postfix = "prehlad"
        ' Child rows come from the "Polozky" member of the selected parent record.
        UPanelGridPol.InitAsChildPanel(UPanelGrid, "Polozky", Nothing, AplikaciaWin, False, False)
        UPanelGridPol.VypniEdit = True
        UPanelGridPol.ZakazEdit = True

    End Sub


End Class
End Namespace
