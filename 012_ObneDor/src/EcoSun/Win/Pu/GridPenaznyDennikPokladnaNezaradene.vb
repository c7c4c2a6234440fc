' Lists cash-desk journal documents that are still unassigned. The Load handler builds a
' server-mode collection limited by a fixed criteria and binds it to the parent grid panel. Tab
' pages build their panels when PageInit fires, and each child panel is bound to that parent grid
' under a named member (items, VAT items, note). InitVisibility decides which tabs appear.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pu
Public Class GridPenaznyDennikPokladnaNezaradene
  Inherits bXtraFormEcoSun

  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)

    Me.InitializeComponent()
    ' Set in the constructor so the postfix is already in place when Load calls InitAsParent.
    UPanelGridPokDok.DC_Postfix = "PokladnaNezaradene"
  End Sub

  Private Sub GridPokDok_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    Me.UrobNadpisRot("Pokladňa nezaradené", True)
    Dim lUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)

    ' The two ? placeholders bind in order: the agenda code gets Pokladna and Nezaradeny gets
    ' True.
    UPanelGridPokDok.FixCriteria = CriteriaOperator.Parse("AgendaDennik.Kod=? And Nezaradeny=?", eJUagenda.Pokladna, True)
    ' Kept in a field because the note tab binds to this same collection.
    PDCol = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tPenaznyDennikDoklad), UPanelGridPokDok.FixCriteria, False)
    UPanelGridPokDok.InitAsParent(PDCol, GetType(EditPenaznyDennik), Me.AplikaciaWin, False, False)

  End Sub

  Private Sub XtraTabControl1_PageInit(ByVal page As ObneDor.Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit
    ' tabPrilohy gets no panel; InitVisibility hides it.
    If page Is TabPagePolozky Then
      UPanelGridPokDokPol = New uPanelGridPenaznyDennik
      page.AddPanel(UPanelGridPokDokPol, LayNew)
      UPanelGridPokDokPol.DC_Postfix = "Pokladna"
      UPanelGridPokDokPol.RezimPol = True
      UPanelGridPokDokPol.InitAsChildPanel(UPanelGridPokDok, "Polozky", GetType(EditPenaznyDennik), Me.AplikaciaWin, False, False)

    ElseIf page Is TabPageDPH Then
      Dim UPanelGridPolDPH As New uPanelGridDPH
      page.AddPanel(UPanelGridPolDPH, LayNew)
      UPanelGridPolDPH.InitAsChildPanel(UPanelGridPokDok, "DphPolozky", GetType(EditDph), Me.AplikaciaWin, False, False)

    ElseIf page Is TabPagePoznamka Then
      Dim RTFPoznamka As New RTFpanel
      page.AddUserControl(RTFPoznamka, Nothing)
      RTFPoznamka.InitAsGridChild(UPanelGridPokDok, PDCol, "Poznamka", Me.AplikaciaWin)

    ElseIf page Is tabPrilohy Then

    End If


  End Sub

  Private Sub XtraTabControl1_InitVisibility(ByVal tabControl As ObneDor.Fw.Win.bXtraTabControl) Handles XtraTabControl1.InitVisibility
    ' The VAT tab is shown only when the data application reports a VAT payer.
    TabPageDPH.Visibility = Me.AplikaciaDataEcoSun.PlatcaDPH
    TabPageKontacie.Visibility = False
    tabPrilohy.Visibility = False
  End Sub


  Private PDCol As Fw.Data.XPServerCollectionSourceSun
  Private UPanelGridPokDokPol As uPanelGridPenaznyDennik
End Class
End Namespace
