' Shows a grid of tPenaznyDennikDoklad records limited to the Banka agenda, with detail tabs bound
' to the selected row. Load builds the filtered server-mode collection and sets up
' UPanelGridPokDok as the parent panel. Each tab creates its child panel in PageInit, linked to
' that parent. The DPH tab shows only when PlatcaDPH is true.
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Pu
Public Class GridPenaznyDennikBanka
    Inherits bXtraFormSelneRix

    Dim PDCol As Fw.Data.XPServerCollectionSourceSun
    Dim UPanelGridPokDokPol As uPanelGridPenaznyDennik


    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' DC_Postfix is set right after InitializeComponent, before Load calls InitAsParent.
        UPanelGridPokDok.DC_Postfix = "Banka"
    End Sub
    Private Sub GridPokDok_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MyBase.UrobNadpisRot("Banka", True)
        Dim uow As New UnitOfWorkSelneRix(AplikaciaData)
        ' The same FixCriteria goes to the collection below, so the panel and the data source
        ' share one Banka filter.
        UPanelGridPokDok.FixCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("AgendaDennik.Kod=?", eJUagenda.Banka)
        PDCol = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(tPenaznyDennikDoklad), UPanelGridPokDok.FixCriteria, False)
        UPanelGridPokDok.InitAsParent(PDCol, GetType(EditPenaznyDennik), AplikaciaWin, False, False)
    End Sub

    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit
        If page Is TabPagePolozky Then
            UPanelGridPokDokPol = New uPanelGridPenaznyDennik
            page.AddPanel(UPanelGridPokDokPol, LayNew)
            UPanelGridPokDokPol.DC_Postfix = "Banka"
            ' RezimPol is set before InitAsChildPanel binds this panel to the parent's Polozky
            ' member.
            UPanelGridPokDokPol.RezimPol = True
            UPanelGridPokDokPol.InitAsChildPanel(UPanelGridPokDok, "Polozky", GetType(EditPenaznyDennik), AplikaciaWin, False, False)
        ElseIf page Is TabPageDPH Then
            Dim PanelDph As New uPanelGridDPH
            page.AddPanel(PanelDph, LayNew)
            PanelDph.InitAsChildPanel(UPanelGridPokDok, "DphPolozky", GetType(EditDph), AplikaciaWin, False, False)
        ElseIf page Is TabPagePoznamka Then
            Dim rtf As New Fw.Win.RTFpanel
            page.AddUserControl(rtf, Nothing)
            ' The note editor takes PDCol, created in Load, as well as the parent panel.
            rtf.InitAsGridChild(UPanelGridPokDok, PDCol, "Poznamka", AplikaciaWin)
        ElseIf page Is tabPrilohy Then
        End If
    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles XtraTabControl1.InitVisibility
        TabPageDPH.Visibility = MyBase.AplikaciaDataEcoSun.PlatcaDPH
        ' The Kontacie and Prilohy tabs stay hidden whatever the settings.
        TabPageKontacie.Visibility = False
        tabPrilohy.Visibility = False
    End Sub
End Class
End Namespace
