' Builds a form with two grids, one over tMelvavelOdhlaseny records and one over
' tMelvavelPrihlaseny records, each opening its own edit form type. Both collections are created
' at load from one UnitOfWorkSelneRix, so both grids share that unit of work.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Melvavel

Namespace SelneRix.Win.Melvavel
Public Class GridMelvavelOdhlasPrihlas
    Inherits bXtraFormSelneRix

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        'Tento kód volá Návrhár formulárov Windows.
        Me.InitializeComponent()
        'Inicializácia sa vykonáva po volaní funkcie InitializeComponent
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' MyClass.New runs this class's own constructor first, so InitializeComponent has run
        ' before GridFormParam and RezimFormu are assigned.
        MyClass.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub


    Private Sub GridOsoba_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then
            'Je Design Mode
            Return
        End If

        ' The previous cursor is kept so it can be restored once both grids are set up, while
        ' SuspendDrawing holds back redraws until ResumeDrawing.
        Dim lKurzor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        SuspendDrawing(Me)


        Dim lUnitOfWork = New UnitOfWorkSelneRix(AplikaciaData)
        Dim lColl = New XPServerCollectionSourceSun(lUnitOfWork, GetType(tMelvavelOdhlaseny))
        uPanelGridKazualiaVstupy.InitAsParent(lColl, GetType(EditMelvavelOdhlaseny), AplikaciaWin, False, False)

        Dim lColl2 = New XPServerCollectionSourceSun(lUnitOfWork, GetType(tMelvavelPrihlaseny))
        UPanelGridVystupy.InitAsParent(lColl2, GetType(EditMelvavelPrihlaseny), AplikaciaWin, False, False)

        Cursor.Current = lKurzor
        ResumeDrawing(Me)
    End Sub

End Class
End Namespace
