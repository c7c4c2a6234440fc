' Grid form that lists tUtzCisDefiniciaPrehliadky records. The second constructor stores the
' GridFormParametre and copies its RezimFormu. On Load, the form creates a fresh UnitOfWorkEcoSun
' and a server collection source restricted by GridFormParam.Criteria, and passes it to the panel
' with EditCisDefPrehliadkyUTZ as the edit form.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridCisDefPrehliadkyUTZ

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridCisDefPrehliadky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim LinqSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(EcoSun.Data.tUtzCisDefiniciaPrehliadky))

        ' FixedFilterCriteria limits the rows to the caller's criteria before the panel binds to
        ' the source.
        LinqSource.FixedFilterCriteria = GridFormParam.Criteria

        UPanelGridCisDefPrehliadkyUTZ.InitAsParent(LinqSource, GetType(EditCisDefPrehliadkyUTZ), AplikaciaWin, False, False)
    End Sub
End Class
