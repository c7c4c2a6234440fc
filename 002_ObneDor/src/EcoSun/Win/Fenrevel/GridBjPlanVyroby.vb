' Form that, on load, binds one grid to a server-side collection of tBjPlanVyroby and a second
' grid to that grid through Vysledky, with EditBjPlanVyroby and EditBjVysledokVyroby as their
' editors.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class GridBjPlanVyroby
    Inherits bXtraFormEcoSun
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.BJ

    Public Sub New(pAplikaciaWin As AplikaciaWin)
        MyBase.New(pAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    Private Sub GridBjPlanVyroby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim AU As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim source As New XPServerCollectionSourceSun(AU, GetType(tBjPlanVyroby))
        UPanelGridPlan.InitAsParent(source, GetType(EditBjPlanVyroby), Me.AplikaciaWin, False, False)
        ' The parent grid must be initialized first, because this child panel is attached to it.
        UPanelGridVysledok.InitAsChildPanel(UPanelGridPlan, "Vysledky", GetType(EditBjVysledokVyroby), Me.AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
