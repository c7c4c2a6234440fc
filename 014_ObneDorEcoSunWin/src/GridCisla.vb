' Form showing tKomunikacneCislo records in a panel grid, loaded through a server-mode collection
' source built on a fresh unit of work at load time. The panel opens EditCislo for editing. Each
' activation after the first refreshes the grid and keeps the number search field visible, and
' focus changes are handled by frChanged.
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Public Class GridCisla
    Inherits bXtraFormEcoSun
    Private XpPost As Object

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        AddHandler uPanelGridCislo1.GridView.FocusedRowChanged, AddressOf frChanged
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' The form mode comes from the grid parameters, so set those first.
        RezimFormu = GridFormParam.RezimFormu
        AddHandler uPanelGridCislo1.GridView.FocusedRowChanged, AddressOf frChanged
    End Sub

    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The first activation only sets the flag, because the load has just filled the grid.
        ' Later activations refresh it.
        If RefreshPoActivate Then
            uPanelGridCislo1.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
        uPanelGridCislo1.BarEditItemHladaCislo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub


    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If IsDisposed Then Return
        If Not IsNothing(uPanelGridCislo1) Then
            If IsNothing(uPanelGridCislo1.GridView) = False Then
                RemoveHandler uPanelGridCislo1.GridView.FocusedRowChanged, AddressOf frChanged
            End If
        End If
    End Sub

    Private Sub GridDistribucnyZoznam_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cursor.Current = Cursors.WaitCursor
        ModuleSuspendDrawing.SuspendDrawing(Me)

        ' Each load builds its own unit of work over the application data for the collection
        ' source.
        Dim oContainer = New UnitOfWorkEcoSun(AplikaciaData)
        Dim xpserver As New Fw.Data.XPServerCollectionSourceSun(oContainer, GetType(tKomunikacneCislo))
        uPanelGridCislo1.InitAsParent(xpserver, GetType(EditCislo), AplikaciaWin, False, False)

    End Sub


    Private Sub frChanged(sender As Object, e As FocusedRowChangedEventArgs)
        Dim row As tKomunikacneCislo
        row = uPanelGridCislo1.GridView.GetRow(uPanelGridCislo1.GridView.FocusedRowHandle)
        If row Is Nothing Then
            Return
        End If
    End Sub

End Class
