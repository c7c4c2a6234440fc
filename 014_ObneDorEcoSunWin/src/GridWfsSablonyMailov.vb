' On load, builds a collection source over tWfsSablonyMailov records and attaches it to the grid
' panel, with EditWfsSablonyMailov as the edit form.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class GridWfsSablonyMailov

    Private MainCollection As XPServerCollectionSourceSun

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chaining runs InitializeComponent before the parameters are stored.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' Reads the mode from the parameters, so a Nothing lGridFormParametre throws here.
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridZariadenie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        MainCollection = New XPServerCollectionSourceSun(lUow, GetType(tWfsSablonyMailov))
        UPanelGridWfsSablonyMailov1.InitAsParent(MainCollection, GetType(EditWfsSablonyMailov), AplikaciaWin, False, False)
    End Sub

End Class
