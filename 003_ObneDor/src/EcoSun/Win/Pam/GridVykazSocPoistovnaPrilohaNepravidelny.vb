' Shows a view-only grid of payroll calculation records for the current month and year that are
' marked as irregular income and whose four contribution amounts sum above zero.
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Pam
Public Class GridVykazSocPoistovnaPrilohaNepravidelny
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        ' Runs InitializeComponent first through the first constructor; lGridFormParametre must
        ' not be Nothing because its RezimFormu is read at once.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub


    Private Sub GridPorucha_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim lUoW As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        ' The filter adds the four contributions together, so amounts of 10 and -10 give 0 and
        ' that record is excluded.
        Dim lXPServerColSourceParent As New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUoW, GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet),
                           DevExpress.Data.Filtering.CriteriaOperator.Parse("Mesiac=? And Rok=? AND NepravidelnyPrijem = ? AND (NpOdvodZamestnanec+SpOdvodZamestnanec+UpOdvodZamestnavatel+RfsOdvodZamestnavatel) > ?", lUoW.AplikaciaData.ROT.Obdobie, lUoW.AplikaciaData.ROT.AppRok.Rok, True, 0))

        Me.UPanelGridVykazSPPriloha.InitAsParent(lXPServerColSourceParent, Nothing, Me.AplikaciaWin, False, False)

        ' Hiding the new, edit and delete buttons keeps the grid read-only.
        Me.UPanelGridVykazSPPriloha.BarButtonItemNovy.Visibility = BarItemVisibility.Never
        Me.UPanelGridVykazSPPriloha.BarButtonItemOprava.Visibility = BarItemVisibility.Never
        Me.UPanelGridVykazSPPriloha.BarButtonItemVymaz.Visibility = BarItemVisibility.Never

        ' A 50-pixel header row with automatic height lets long column captions wrap.
        Me.UPanelGridVykazSPPriloha.GridView.ColumnPanelRowHeight = 50
        Me.UPanelGridVykazSPPriloha.GridView.OptionsView.ColumnHeaderAutoHeight = DefaultBoolean.True
    End Sub
End Class
End Namespace
