Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class GridColnySadzobnik
    Inherits bXtraFormEcoSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub GridSklad_Load(sender As Object, e As System.EventArgs) Handles Me.Load


        ' Each load creates its own unit of work and binds the grid to tColnySadzobnik rows
        ' through it; the panel opens EditColnySadzobnik as the editor for a row.
        Dim WS As New UnitOfWorkEcoSun(AplikaciaData)
        Dim XPCS As New XPServerCollectionSourceSun(WS, GetType(tColnySadzobnik))
        UPanelGridKarta.InitAsParent(XPCS, GetType(EditColnySadzobnik), AplikaciaWin, False, False)

    End Sub

    Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs)

    End Sub
End Class
End Namespace
