Namespace EcoSun.Win.Melvavel

Public Class GridMelvavelKrsty

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)

        ' Chaining to the first constructor runs InitializeComponent before the parameters are
        ' stored.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' lGridFormParametre must not be Nothing, because its RezimFormu is read here.
        Me.RezimFormu = Me.GridFormParam.RezimFormu

    End Sub

    ''' <summary>
    ''' Loading is skipped in design mode, so the designer never opens a unit of work.
    ''' </summary>
    Private Sub GridOsoba_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim mCursor As Cursor
        ' Účel: Vyvolá tu zostavovanie formulára grid ak nie je v DesinMode

        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            mCursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor
            ' potlačíme vykreslovanie parent formulara
            ObneDor.EcoSun.Win.ModuleSuspendDrawing.SuspendDrawing(Me)
            Dim Uow As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
            Dim SourceKazual As New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(Data.Melvavel.tMelvavelKrst))
            ' The edit form type must handle the tMelvavelKrst records supplied by the source above.
            Me.uPanelGridKazualia.InitAsParent(SourceKazual, GetType(EditMelvavelKrst), MyBase.AplikaciaWin, False, False)
            Cursor.Current = mCursor
            ' povolime vykreslovanie parent formulara
            ObneDor.EcoSun.Win.ModuleSuspendDrawing.ResumeDrawing(Me)
        End If

    End Sub 'GridOsoba_Load

End Class
End Namespace
