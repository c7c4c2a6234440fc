' Shows a grid of money journal documents limited to the social fund agenda, with tabs for the
' selected document's items, VAT lines and note. The load handler builds a filtered server
' collection and makes the main panel the parent, and the tab control's PageInit handler then
' attaches child panels to that parent and to the shared collection. The main and items panels
' share the same DC_Postfix, and the VAT tab shows only for VAT payers.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid

Namespace EcoSun.Win.Pu
Public Class GridPenaznyDennikSocialnyFond
    Inherits bXtraFormEcoSun

    Private PDCol As XPServerCollectionSourceSun  'Pokladnicny doklad
    Private UPanelGridPokDokPol As uPanelGridPenaznyDennik

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        ' The items panel created later gets this same postfix.
        UPanelGridPokDok.DC_Postfix = "SocialnyFond"
    End Sub


    Private Sub GridPokDok_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        UrobNadpisRot("Sociálny fond", True)

        Dim lUowEcoSun As New UnitOfWorkEcoSun(AplikaciaData)

        ' The parsed criteria is kept on the panel and also passed to the collection, so both
        ' filter on the same agenda code.
        UPanelGridPokDok.FixCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("AgendaDennik.Kod=?", eJUagenda.PenaznyDennikSociálnyFond)
        PDCol = New XPServerCollectionSourceSun(lUowEcoSun, GetType(tPenaznyDennikDoklad), UPanelGridPokDok.FixCriteria, False)
        UPanelGridPokDok.InitAsParent(PDCol, GetType(EditPenaznyDennik), AplikaciaWin, False, False)
    End Sub

    Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles XtraTabControl1.PageInit
        If page Is TabPagePolozky Then
            ' It is the same panel type as the parent, switched to items mode by RezimPol below.
            UPanelGridPokDokPol = New uPanelGridPenaznyDennik
            page.AddPanel(UPanelGridPokDokPol, LayNew)
            UPanelGridPokDokPol.DC_Postfix = "SocialnyFond"
            UPanelGridPokDokPol.RezimPol = True
            UPanelGridPokDokPol.InitAsChildPanel(UPanelGridPokDok, "Polozky", GetType(EditPenaznyDennik), AplikaciaWin, False, False)
        ElseIf page Is TabPageDPH Then
            Dim lGridPDPH As New uPanelGridDPH
            page.AddPanel(lGridPDPH, LayNew)
            lGridPDPH.InitAsChildPanel(UPanelGridPokDok, "DphPolozky", GetType(ObneDor.EcoSun.Win.EditDph), AplikaciaWin, False, False)
        ElseIf page Is TabPagePoznamka Then
            Dim lGridRFT As New RTFpanel
            page.AddUserControl(lGridRFT, Nothing)
            ' This uses PDCol, which is only set in the load handler.
            lGridRFT.InitAsGridChild(UPanelGridPokDok, PDCol, "Poznamka", AplikaciaWin)
        ElseIf page Is tabPrilohy Then
        End If
    End Sub

    Private Sub XtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility
        TabPageDPH.Visibility = AplikaciaDataEcoSun.PlatcaDPH
        ' These two tabs stay hidden whatever the settings.
        TabPageKontacie.Visibility = False
        tabPrilohy.Visibility = False
    End Sub

End Class
End Namespace
