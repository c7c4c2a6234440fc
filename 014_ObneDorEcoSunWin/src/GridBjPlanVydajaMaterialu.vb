' Shows tBjPlanVydajaMaterialov records in UPanelGridPlan through a server-side collection source,
' filtered by any criteria passed to the constructor, and calls DajDatumzGenerovaniaAZmeny on the
' panel whenever the form is activated.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class GridBjPlanVydajaMaterialu
    Inherits bXtraFormEcoSun


    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Plan


    Private Criteria As DevExpress.Data.Filtering.CriteriaOperator

    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin, ByVal lcriteria As DevExpress.Data.Filtering.CriteriaOperator)
        MyBase.New(pAplikaciaWin)
        ' The criteria are only stored here and are read later by the Load handler.
        Criteria = lcriteria
        InitializeComponent()
    End Sub
    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin)
        MyBase.New(pAplikaciaWin)
        Criteria = Nothing
        InitializeComponent()
    End Sub


    Private Sub GridBjPlanVydajaMaterialu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        ' This uses the Criteria field, which was set in the constructor before the form loads.
        Dim objXPSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uow, GetType(tBjPlanVydajaMaterialov), Criteria, False)

        UPanelGridPlan.InitAsParent(objXPSource, Nothing, AplikaciaWin, False, False)


    End Sub

    Private Sub GridBjPlanVydajaMaterialu_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        ' This call repeats on every activation, not only the first one.
        UPanelGridPlan.DajDatumzGenerovaniaAZmeny()

    End Sub


End Class
