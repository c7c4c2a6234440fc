' A payroll-processing form that shows tPamKmen records in a master grid with child grids:
' employment relations and deductions under the master, and deviations, absences and basic wage
' items under the focused employment relation. One unit of work, created in the constructor and
' disposed when the form closes, backs every data source and the display panel. Load builds the
' panel hierarchy, applies user and period filters and hides unused toolbar items.
' ObnovDisplayPanel reloads the display panel for the focused employment relation in the current
' year and period, then opens a log viewer if the main form holds log entries.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class GridSpracovanieMzdy
  Inherits bXtraForm

  ''' <summary>
  ''' Shared by all grids and the display panel; it is disposed in FormClosing, so nothing may use
  ''' it after the form closes.
  ''' </summary>
  Private uow As UnitOfWorkEcosunPam

  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)
    uow = New UnitOfWorkEcosunPam(AplikaciaData)

    Me.InitializeComponent()

  End Sub

  Private Sub GridSpracovanieMzdy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Server-mode source over tPamKmen, limited by criteria that PamHsUzivatelFilter builds for
    ' the current user from this unit of work.
    Dim oDataSourceMain As New XPServerCollectionSourceSun(uow, GetType(tPamKmen), PamHsUzivatelFilter.SpojSCriteriaKmena(uow, Nothing), False)
    Me.Text = $"Spracovanie miezd {AplikaciaData.ROT.AppRok.Rok} / {AplikaciaData.ROT.Obdobie}"
    oDataSourceMain.DisplayablePropertiesSun = $"OSC;Titul;Meno;Priezvisko;TitulZa"
    UPanelGridSpracovanieMzdy1.InitAsParent(oDataSourceMain, GetType(EditKmen2), AplikaciaWin, False, False)

    'Nastavenie filtra podla uzivatela
    UPanelGridPracovnyPomerVypocet1.InitAsChildPanel(UPanelGridSpracovanieMzdy1, "PracovnePomery", GetType(EditPracovnyPomer2), AplikaciaWin, False, False)
    ' Must run after InitAsChildPanel, because it sets criteria on the already initialised
    ' employment-relation panel.
    PamHsUzivatelFilter.NastavCriteriaPracovnehoPomeru(UPanelGridPracovnyPomerVypocet1)
    UPanelGridZrazky1.InitAsChildPanel(UPanelGridSpracovanieMzdy1, "Zrazky", GetType(EditZrazky), AplikaciaWin, False, False)

    ' Deviations, absences and wage items are children of the employment-relation panel, so they
    ' follow its focused row rather than the master row.
    UPanelGridOdchylkyPodlaCisla1.InitAsChildPanel(UPanelGridPracovnyPomerVypocet1, "Odchylky", GetType(EditOdchylkyPodlaCisla), AplikaciaWin, False, False)
    ' Limits deviations to the application year, passed as text, and to the current period.
    CType(UPanelGridOdchylkyPodlaCisla1.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse($"Rok= ? And Mesiac=?", AplikaciaData.ROT.AppRok.Rok.ToString, AplikaciaData.ROT.Obdobie)

    UPanelGridNepritomnost1.InitAsChildPanel(UPanelGridPracovnyPomerVypocet1, "Nepritomnost", GetType(EditNepritomnost), AplikaciaWin, False, False)
    UPanelGridMzdovePlozky1.InitAsChildPanel(UPanelGridPracovnyPomerVypocet1, "ZakladneMzdovePolozky", GetType(EditMzdovePolozky), AplikaciaWin, False, False)

    ' Filter, find, function and print items are hidden on the child panels and print on the
    ' master.
    UPanelGridOdchylkyPodlaCisla1.BarCheckItemFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    UPanelGridOdchylkyPodlaCisla1.BarButtonItemFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    UPanelGridOdchylkyPodlaCisla1.BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    UPanelGridNepritomnost1.BarCheckItemFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    UPanelGridNepritomnost1.BarButtonItemFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    UPanelGridNepritomnost1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    UPanelGridMzdovePlozky1.BarCheckItemFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    UPanelGridMzdovePlozky1.BarButtonItemFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    UPanelGridMzdovePlozky1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    UPanelGridSpracovanieMzdy1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

  End Sub

  Private Sub RefresovanieGridov() Handles UPanelGridPracovnyPomerVypocet1.RefreshChildData, UPanelGridSpracovanieMzdy1.Refresuj

  End Sub

  Private Sub GridSpracovanieMzdy_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
    uow.Dispose()
  End Sub

  Public Sub ObnovDisplayPanel()
    Dim oMainForm As frmMDIEcoSunMain

    oMainForm = CType(AplikaciaWin.MainForm, frmMDIEcoSunMain)
    ' Set before loading so the main form treats its log as shown.
    oMainForm.LogViewBolZobrazeny = True
    Dim oPP = CType(UPanelGridPracovnyPomerVypocet1.GridView.GetRow(UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)
    ' Reapplies the same year and period filter as Load.
    CType(UPanelGridOdchylkyPodlaCisla1.DataSource, XPCollectionSun).Criteria =
    CriteriaOperator.Parse($"{NameOf(tPamOdchylky.Rok)}=? And {NameOf(tPamOdchylky.Mesiac)}=?", AplikaciaData.ROT.AppRok.Rok.ToString, AplikaciaData.ROT.Obdobie)

    UPanelDisplayMzdy1.Nacitaj(uow, AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, oPP)

    UPanelGridSpracovanieMzdy1.GridView.RefreshData()

    ' Shows the log modally, filtered by the main form's criteria, and disposes the dialog after
    ' it closes.
    If Not oMainForm.LogCollectionCount = 0 Then
      Dim P As New ViewLog(Me.AplikaciaWin)
      P.MyCriteriaCllection = oMainForm.LogCriteria
      P.ShowDialog()
      P.Dispose()
    End If

  End Sub

  Public Sub ObnovNacitanieDatGridu()

    UPanelGridSpracovanieMzdy1.GridView.RefreshData()

  End Sub

  Public Overrides Function KontrolujOpravnenie(lAkeOpravnenie As String) As Boolean
    ' The requested permission is ignored; access depends only on the PristupAgendaPAM right.
    Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")
  End Function

End Class
End Namespace
