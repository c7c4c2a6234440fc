' Shows tTestovanie records in a grid panel, set up on Load and refreshed on later activations.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Public Class GridTestovanie
    Inherits bXtraFormEcoSun
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.new(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.new(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        ' Reads the mode from the parameters, so lGridFormParametre must not be Nothing.
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Me.RefreshPoActivate Then
            Me.uPanelGridTestovanie.RefreshGrid()
        Else
            ' A skipped activation only re-arms the flag, so the next one refreshes.
            Me.RefreshPoActivate = True
        End If
    End Sub

    Private Sub GridOrganizacia_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' Bound to the unit of work just created for this form.
        Dim lXPServerCollectionSource As New XPServerCollectionSourceSun(lUow, GetType(tTestovanie))
        Me.uPanelGridTestovanie.InitAsParent(lXPServerCollectionSource, GetType(EditOsoba), Me.AplikaciaWin, False, False)
    End Sub

End Class
