' Lists tPamOdchylky records for the application's current year and period in a grid panel that
' opens EditOdchylkyPodlaCisla for a row. On load, a criteria on Rok and Mesiac is built, narrowed
' by a helper using the PracPomer path, and passed to a server-side collection source bound to the
' panel.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class GridOdchylkyPodlaCisla

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridOdchylka_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In the designer there is no running application data, so loading stops before
        ' AplikaciaData is touched.
        If ObneDor.Fw.Base.Systemove.IsDesignMode = True Then
            Exit Sub
        End If
        Dim Uow As New UnitOfWorkEcosunPam(Me.AplikaciaData)
        Dim lstVlozitDoHrida As New List(Of DevExpress.XtraGrid.Columns.GridColumn)
        ' The two ? placeholders are filled in order: Rok gets the year as text and Mesiac gets
        ' ROT.Obdobie, so only rows of the active period match.
        Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? And {1}=?",
                                                                                "Rok", "Mesiac"), Me.AplikaciaData.ROT.AppRok.Rok.ToString, Me.AplikaciaData.ROT.Obdobie)

        ' The helper gets the same unit of work and the year/period criteria, and its result
        ' replaces lCriteria, so the grid source uses the combined filter.
        lCriteria = PamHsUzivatelFilter.SpojSCriteriaObjektuPracovnehoPomeru(Uow, lCriteria, "PracPomer")
        Dim lXPServerCollectionSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tPamOdchylky), lCriteria, False)

        UPanelGridOdchylkyPodlaCisla1.InitAsParent(lXPServerCollectionSource, GetType(EditOdchylkyPodlaCisla), AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
