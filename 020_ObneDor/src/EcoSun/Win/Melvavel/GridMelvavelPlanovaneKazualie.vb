' On load, lists tMelvavelPlanKazualii records whose Kalendar is true in a server-mode grid edited
' through EditMelvavelPlanKazualia, and attaches a child "Prilohy" panel to that grid.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Melvavel
Public Class GridMelvavelPlanovaneKazualie

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' Runs after the chained constructor, so InitializeComponent has already run before the
        ' mode is copied from the parameters.
        MyBase.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridOsoba_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Skips data loading in the designer.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Exit Sub
        End If
        Dim loCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        ' Drawing stays suspended while both panels are built, and resumes only after the cursor
        ' is restored.
        ModuleSuspendDrawing.SuspendDrawing(Me)
        Dim loUOW As New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' The True value binds to the "?" placeholder.
        Dim loServerCollectionSource As New XPServerCollectionSourceSun(loUOW, GetType(tMelvavelPlanKazualii), CriteriaOperator.Parse("Kalendar = ? ", True))
        Me.uPanelGridKazualia.InitAsParent(loServerCollectionSource, GetType(EditMelvavelPlanKazualia), Me.AplikaciaWin, False, False)
        ' The child panel must be initialised after its parent, which it receives as an argument.
        Me.PanelGridPrilohy.InitAsChildPanel(Me.uPanelGridKazualia, "Prilohy", Nothing, Me.AplikaciaWin, False, False)

        Cursor.Current = loCursor
        ModuleSuspendDrawing.ResumeDrawing(Me)
    End Sub

End Class
End Namespace
