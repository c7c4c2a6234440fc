' Shows a given collection of cards in browse mode: the second constructor stores the collection,
' and Load binds the grid panel to it as parent data.
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Public Class GridKartyRozdielPocStav
    Inherits bXtraForm

    Dim KartyCollection As XPCollectionSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Sub New(
        lAplikaciaWin As AplikaciaWin,
        karty As XPCollectionSun
        )
        Me.New(lAplikaciaWin)
        KartyCollection = karty
    End Sub

    Private Sub GridPorucha_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' KartyCollection stays Nothing when the one-argument constructor is used.
        UPanelGrid1.InitAsParent(KartyCollection, Nothing, AplikaciaWin, False, False, Nothing)
        UPanelGrid1.jePrezeraciMod = True
    End Sub
End Class
