' Shows a grid of tInaAdresa records. On load it opens a new UnitOfWorkEcoSun on the application
' data and wraps it in a server-mode collection source for that type. It then hands the source to
' UPanelGridHS, with EditAdresa as the edit form type.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo

Public Class GridInaAdresa

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' RezimFormu is read from the parameters, so lGridFormParametre must not be Nothing.
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUow As UnitOfWorkEcoSun = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim lSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(lUow, GetType(ObneDor.EcoSun.Data.tInaAdresa))
        Me.UPanelGridHS.InitAsParent(lSource, GetType(ObneDor.EcoSun.Win.EditAdresa), AplikaciaWin, False, False)
    End Sub
End Class
