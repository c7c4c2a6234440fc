' Shows tZiadanka records in a grid panel, limited by a user setting to approved ones whose
' validity overlaps the application's current month. The Load handler decides from the setting
' whether to build that filter, then passes the source to the panel with no edit form type.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Pam
Public Class GridPamZiadanka
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu

    End Sub

    Private Sub GridPamZakazka_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cs As Fw.Data.XPServerCollectionSourceSun
        Dim uow As New ObneDor.EcoSun.Data.UnitOfWorkEcosunPam(Me.AplikaciaData)
        Dim kriterium As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        ' With the setting off, kriterium stays Nothing and every tZiadanka row is listed.
        If DirectCast(uow, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia.UzivatelPam.FilterZiadankyAktRok Then
            Dim DOd As New Date(DirectCast(uow, UnitOfWorkEcoSun).AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger, DirectCast(uow, UnitOfWorkEcoSun).AplikaciaDataEcoSun.ROT.Obdobie, 1)
            ' This gives the last day of the month. For Obdobie 2, DOd is 1 February, AddMonths(1)
            ' gives 1 March, and AddDays(-1) gives 28 or 29 February.
            Dim Ddo As Date = DOd.AddMonths(1).AddDays(-1)
            ' A row matches when it starts by month end, ends on or after month start or has no
            ' end, and is in the Schvaleny state.
            kriterium = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<=? And({1}>=? Or Isnull({2})) And {3}=?" _
                                                                                       , eTablesPamZiadanka.DatumOd, eTablesPamZiadanka.DatumDo, eTablesPamZiadanka.DatumDo, eTablesPamZiadanka.StavSchvalenia) _
                                                                                       , Ddo, DOd, eWfsStavZaznamu.Schvaleny)
        End If
        cs = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(EcoSun.Data.tZiadanka), kriterium, False)
        Me.UPanelGridPamZiadanka1.InitAsParent(cs, Nothing, Me.AplikaciaWin, False, False)

    End Sub
End Class
End Namespace
