''' <summary>
''' Lists tHodnotenie records in a grid. On load it opens a new EcoSun unit of work over the
''' application's data, wraps it in a collection source for that type, and attaches the source to
''' PanelGridHodnotenie as the parent grid.
''' </summary>
Public Class GridHodnotenie
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        Me.InitializeComponent()
    End Sub

    Private Sub GridZasah_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim loUnitOfWork As New EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim lcSource As New Fw.Data.XPServerCollectionSourceSun(loUnitOfWork, GetType(Data.tHodnotenie))

        PanelGridHodnotenie.InitAsParent(lcSource, Nothing, Me.AplikaciaWin, False, False)
    End Sub
End Class
