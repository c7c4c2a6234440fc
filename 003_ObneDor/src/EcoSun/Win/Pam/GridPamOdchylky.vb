' Shows pay item definitions that are visible only as deviations in a grid panel. On load it
' builds a filter, narrows it with a user filter, and passes the resulting collection to the
' panel.
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.Sys
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Pam
Public Class GridPamOdchylky
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Base setup and InitializeComponent run first. Only then are the parameters and the form
        ' mode applied.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridPamOdchylky_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim lUnitOfWorkEcosunPam As New UnitOfWorkEcosunPam(AplikaciaData)
        ' The cutoff date is the first day of the application's current year and period. So a
        ' definition matches only if its PlatnostOd falls on or before that day.
        Dim lCriteria = CriteriaOperator.Parse($"{NameOf(tDefiniciaMzdovaPolozka.Viditelnost)}=? And {NameOf(tDefiniciaMzdovaPolozka.PlatnostOd)}<=?", enumViditelnostMzdovychPoloziek.Iba_odchýlky, New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1))
        lCriteria = PamHsUzivatelFilter.SpojSCriteriaDefiniciiOdchylok(lUnitOfWorkEcosunPam, lCriteria)

        ' Uses the same unit of work that the user filter step received.
        Dim lKolekciaDefiniciaMzdovaPolozka As New XPCollectionSun(lUnitOfWorkEcosunPam, GetType(tDefiniciaMzdovaPolozka), lCriteria)
        UPanelGridPamOdchylky1.InitAsParent(lKolekciaDefiniciaMzdovaPolozka, Nothing, Me.AplikaciaWin, False, False, Nothing)

    End Sub

End Class
End Namespace
