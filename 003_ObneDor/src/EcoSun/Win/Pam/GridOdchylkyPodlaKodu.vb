' Shows a grid of tPamOdchylky records for the application's current year and period, with the
' criteria also passed through the user filter for employment relationships, and opens
' EditOdchylkyPodlaKodu as the edit form.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Public Class GridOdchylkyPodlaKodu
  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin,
                 ByVal lGridFormParametre As GridFormParametre)
    ' Chaining to the first constructor runs InitializeComponent before the parameters and form
    ' mode are applied.
    Me.New(lAplikaciaWin)
    Me.GridFormParam = lGridFormParametre
    Me.RezimFormu = Me.GridFormParam.RezimFormu
  End Sub

  Private Sub GridOdchylka_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    ' The same unit of work is used for building the filter and by the collection source.
    Dim uow As UnitOfWorkEcosunPam = New UnitOfWorkEcosunPam(AplikaciaData)
    Dim GridColList As List(Of DevExpress.XtraGrid.Columns.GridColumn) = New List(Of DevExpress.XtraGrid.Columns.GridColumn)


    ' Both placeholders are filled in order, Rok with the year as text and Mesiac with the period.
    Dim lcrit As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(
              String.Format("{0}= ? And {1}=?", "Rok", "Mesiac"),
          AplikaciaData.ROT.AppRok.Rok.ToString, AplikaciaData.ROT.Obdobie)

    ' The returned criteria replaces lcrit, so the source only sees the combined filter.
    lcrit = PamHsUzivatelFilter.SpojSCriteriaObjektuPracovnehoPomeru(uow, lcrit, "PracPomer")

    Dim src As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uow,
                                                                              GetType(tPamOdchylky), lcrit, False)
    ' The panel gets the filtered source and the editor type it uses for rows.
    Me.uPanelGridOdchylkyPodlaKodu1.InitAsParent(src, GetType(EditOdchylkyPodlaKodu), Me.AplikaciaWin, False, False)

  End Sub

End Class
End Namespace
