' Lists cash-register ledger documents in a parent grid, with tab pages that, once initialized,
' attach child panels showing items, VAT lines or a note for the selected document. The Load
' handler gives the header grid a fixed filter and builds its server collection. The note tab
' reads from that collection, so it relies on Load having run first.
Namespace EcoSun.Win.Pu
Public Class GridPenaznyDennikPokladna

    Private PDCol As Fw.Data.XPServerCollectionSourceSun
    Private UPanelGridPokDokPol As uPanelGridPenaznyDennik

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať akúkoľvek ďalšiu inicializáciu po volaní InitializeComponent().
        Me.UPanelGridPokDok.DC_Postfix = "Pokladna"
    End Sub

    Private Sub GridPokDok_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        UrobNadpisRot("Pokladňa", True)
        Dim uom As New Data.UnitOfWorkEcoSun((AplikaciaData))
        ' Hlavicky
        UPanelGridPokDok.FixCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("AgendaDennik.Kod=? And Nezaradeny=?", Data.eJUagenda.Pokladna, False)
        ' The collection reuses the grid's fixed criteria, so the data and the grid filter agree.
        PDCol = New Fw.Data.XPServerCollectionSourceSun(uom, GetType(Data.tPenaznyDennikDoklad), UPanelGridPokDok.FixCriteria, False)
        UPanelGridPokDok.InitAsParent(PDCol, GetType(EditPenaznyDennik), AplikaciaWin, False, False)

    End Sub

    Private Sub XtraTabControl1_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit

        If page Is TabPagePolozky Then
            UPanelGridPokDokPol = New uPanelGridPenaznyDennik
            page.AddPanel(UPanelGridPokDokPol, LayNew)

            UPanelGridPokDokPol.DC_Postfix = "Pokladna"
            UPanelGridPokDokPol.RezimPol = True
            ' RezimPol switches the panel to item mode before it binds to the selected header's
            ' Polozky member.
            UPanelGridPokDokPol.InitAsChildPanel(Me.UPanelGridPokDok, "Polozky", GetType(EditPenaznyDennik), Me.AplikaciaWin, False, False)
        ElseIf page Is TabPageDPH Then
            Dim panel = New uPanelGridDPH()
            page.AddPanel(panel, LayNew)
            panel.InitAsChildPanel(Me.UPanelGridPokDok, "DphPolozky", GetType(EditDph), AplikaciaWin, False, False)
        ElseIf page Is TabPagePoznamka Then
            Dim panel = New Fw.Win.RTFpanel()
            page.AddUserControl(panel, Nothing)
            ' The note panel is passed PDCol as well as the grid.
            panel.InitAsGridChild(Me.UPanelGridPokDok, PDCol, "Poznamka", Me.AplikaciaWin)
        ElseIf page Is tabPrilohy Then
        End If
    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' The VAT tab follows the PlatcaDPH setting.
        TabPageDPH.Visibility = AplikaciaDataEcoSun.PlatcaDPH
        TabPageKontacie.Visibility = False
        tabPrilohy.Visibility = False
    End Sub

End Class
End Namespace
