' Shows a read-only grid of tPolFS records that have a SadzbaDSN rate on their catalog entry,
' loaded through a server-mode collection built from a new unit of work when the form loads.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class GridPrehladDSN
    Inherits bXtraFormEcoSun

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Dieses Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        UPanelGrid.NahradnyTypPreTlacak = GetType(GridPrehladDSN).Name

    End Sub
    ''' <summary>
    ''' Runs the base setup first, then copies RezimFormu from the passed parameters, so
    ''' lGridFormParametre must not be Nothing.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub


    Private Sub Grid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Prehľady DSN", True)

        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim crit As CriteriaOperator
        ' Rows whose SkladKarta.Katalog.SadzbaDSN path has no value are left out of the grid.
        crit = CriteriaOperator.Parse("SkladKarta.Katalog.SadzbaDSN Is Not Null")
        Dim CollectionSource As New XPServerCollectionSourceSun(uow, GetType(tPolFS), crit, False)

        UPanelGrid.RokVisible = True
        UPanelGrid.DC_Postfix = "prehladDSN"
        UPanelGrid.InitAsParent(CollectionSource, Nothing, AplikaciaWin, False, False)
        UPanelGrid.VypniEdit = True
        UPanelGrid.ZakazEdit = True
    End Sub


End Class
End Namespace
