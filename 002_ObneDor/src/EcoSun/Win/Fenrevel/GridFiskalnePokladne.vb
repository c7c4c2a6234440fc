' Shows tFiskalPokladna records in a grid form: on load it builds a unit of work and a server
' collection source over that type, then hands them to the grid panel with EditFiskalnaPokladna as
' the edit form.
Namespace EcoSun.Win.Fenrevel
Public Class GridFiskalnePokladne
    Inherits bXtraFormEcoSun


    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParam As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' This call is required by the designer.
        Me.InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        Me.InitializeComponent()

    End Sub

    Private Sub GridSklad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A new unit of work is created on each load and backs the collection source below.
        Dim uow As New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim scs As New Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tFiskalPokladna))
        UPanelGridKarta.InitAsParent(scs, GetType(EditFiskalnaPokladna), Me.AplikaciaWin, False, False)

    End Sub


End Class
End Namespace
