' Lists tCisDefiniciePrehliadky records from a server-mode collection source on its own unit of
' work, limited by the criteria passed in GridFormParametre, and gives that source to the grid
' panel, which opens EditCisDefPrehliadky for detail editing.
Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz

Partial Public Class GridCisDefPrehliadky

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chains to the one-argument constructor, so the designer controls exist before the
        ' parameters are applied.
        MyClass.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre

        Me.RezimFormu = GridFormParam.RezimFormu

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub GridCisDefPrehliadky_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ''Definovanie Uow
        Dim oUow As New UnitOfWorkEcoSun(AplikaciaData)
        ''Definovanie Macisty
        Dim oMaster As New XPServerCollectionSourceSun(oUow, GetType(tCisDefiniciePrehliadky))
        ' The fixed filter comes from the constructor parameters, so the listed rows depend on the
        ' criteria the caller supplied.
        oMaster.FixedFilterCriteria = GridFormParam.Criteria
        ''Definovanie Detailu
        Me.UPanelGridCisDefPrehliadky1.InitAsParent(oMaster, GetType(EditCisDefPrehliadky), Me.AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
