''' <summary>
''' Lists tUmiestnenie records in UPanelGridZasah. On load it builds a fresh unit of work and
''' collection source and attaches them to that panel as the parent grid. The second constructor
''' also takes the form mode from the given parameters. If RefreshPoActivate starts False, the first
''' activation only sets it to True, and each later activation refreshes the grid.
''' </summary>
Public Class GridObjekt

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        Me.InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        If RefreshPoActivate Then
            UPanelGridZasah.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub

    Private Sub GridZasah_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim myCurc As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        Dim loUnitOfWork As New EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim lcSource As New Fw.Data.XPServerCollectionSourceSun(loUnitOfWork, GetType(Data.tUmiestnenie))

        UPanelGridZasah.InitAsParent(lcSource, Nothing, Me.AplikaciaWin, False, False)
    End Sub
End Class
