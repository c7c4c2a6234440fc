' Opens a form with two grids, one bound to tMelvavelVstupeny and one to tMelvavelVystupeny. Both
' grids read through server collection sources that share one unit of work, and each grid opens
' its own edit form.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Imports DevExpress.XtraEditors.Repository

Imports ObneDor.Fw.Win.Ciselnik


Namespace EcoSun.Win.Melvavel
Public Class GridMelvavelVstupyVystup

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        ' Volanie navrhára formulárov.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chains to the designer constructor first, so the controls exist before the grid
        ' parameters and form mode are applied.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridOsoba_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' In the designer, no data is loaded.
        If Systemove.IsDesignMode Then Return

        Dim lCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        ModuleSuspendDrawing.SuspendDrawing(Me)

        ' Both collection sources below share this single unit of work.
        Dim luow As EcoSun.Data.UnitOfWorkEcoSun = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        Dim ls1 = New XPServerCollectionSourceSun(luow, GetType(EcoSun.Data.Melvavel.tMelvavelVstupeny))
        uPanelGridKazualiaVstupy.InitAsParent(ls1, GetType(EditMelvavelVstupeny), AplikaciaWin, False, False)

        Dim ls2 = New XPServerCollectionSourceSun(luow, GetType(EcoSun.Data.Melvavel.tMelvavelVystupeny))
        Me.UPanelGridVystupy.InitAsParent(ls2, GetType(EditMelvavelVystupeny), AplikaciaWin, False, False)

        ' Puts back the cursor saved before loading.
        Cursor.Current = lCursor

        ModuleSuspendDrawing.ResumeDrawing(Me)

    End Sub

End Class
End Namespace
