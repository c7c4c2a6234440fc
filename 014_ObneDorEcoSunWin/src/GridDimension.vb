' Grid form built from the application object; the parameterized constructor also keeps the grid
' parameters and their form mode.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Win

Public Class GridDimension

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' Parameters must not be Nothing, since their mode is read here.
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
