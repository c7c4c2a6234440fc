' Grid form that lists tNarodnost records. On load it opens a unit of work and a server-side
' collection source and hands them to the grid panel, with EditNarodnost as the detail form.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class GridNarodnost


    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.



    End Sub

    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' RezimFormu is read from the passed parameters, so lGridFormParametre must not be
        ' Nothing.
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub


    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles Me.Load


        Dim uow As New UnitOfWorkEcosunPam(Me.AplikaciaData)
        Dim XpoCollectionPoruchaSource1 As New XPServerCollectionSourceSun(uow, GetType(tNarodnost))

        Me.UPanelGridNarodnost1.InitAsParent(XpoCollectionPoruchaSource1, GetType(EditNarodnost), Me.AplikaciaWin, False, False)


    End Sub


End Class
End Namespace
