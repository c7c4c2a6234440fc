' Grid form listing tDennyPlan records. On load it binds a server-mode collection from a new unit
' of work to the panel and uses EditDennyPlan as the edit form.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridDennyPlan

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParam As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' volanie designera
        InitializeComponent()

    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' volanie designera
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' At design time this returns before the panel is bound, although the unit of work and the
    ''' collection are created before that check.
    ''' </summary>
    Private Sub GridDennyPlan_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim tc As XPServerCollectionSourceSun
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        tc = New XPServerCollectionSourceSun(uow, GetType(tDennyPlan))

        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Return
        End If

        PanelGridDennyPlan.InitAsParent(tc, GetType(EditDennyPlan), AplikaciaWin, False, False)
    End Sub
End Class
