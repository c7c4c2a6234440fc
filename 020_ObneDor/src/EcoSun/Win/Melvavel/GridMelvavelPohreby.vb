' When loaded outside design mode, opens a new unit of work, wraps tMelvavelPohreb records in a
' collection source and passes it, with the EditMelvavelPohreb type, to uPanelGridKazualia. The
' parameterised constructor chains to the basic one, so InitializeComponent runs first.
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Melvavel
Public Class GridMelvavelPohreby
    Inherits bXtraFormEcoSun

#Region "Konstruktory"
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.new(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' Reads the mode from the parameters just stored, so a null lGridFormParametre fails here.
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub
#End Region

    Private Sub GridOsoba_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then Return
        Dim uKurzor As Cursor
        uKurzor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        SuspendDrawing(Me)


        Dim unitOfWork As Data.UnitOfWorkEcoSun = New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim dataSource As Fw.Data.XPServerCollectionSourceSun = New Fw.Data.XPServerCollectionSourceSun(unitOfWork, GetType(Data.Melvavel.tMelvavelPohreb))

        Me.uPanelGridKazualia.InitAsParent(dataSource, GetType(EditMelvavelPohreb), Me.AplikaciaWin, False, False)
        Cursor.Current = uKurzor
        ResumeDrawing(Me)
    End Sub
End Class
End Namespace
