' Grid form created from the application object, optionally also storing grid parameters and
' adopting their form mode.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Win

Public Class GridDimensionValue

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Base and designer setup run first, before parameters are applied.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
