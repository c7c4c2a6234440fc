' Form that, when loaded, binds a collection source of tDoprava records to its grid panel, with
' EditDoprava as the edit form.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Public Class GridDoprava
    Inherits bXtraFormEcoSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
    End Sub

    Private Sub GridSklad_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each load creates a new unit of work over the application's data, and the collection
        ' source reads through it.
        Dim lUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim ls As New XPServerCollectionSourceSun(lUow, GetType(ObneDor.EcoSun.Data.tDoprava))

        ' Grid setup waits for Load, after InitializeComponent has created the panel.
        Me.UPanelGridDoprava.InitAsParent(ls, GetType(EditDoprava), Me.AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
