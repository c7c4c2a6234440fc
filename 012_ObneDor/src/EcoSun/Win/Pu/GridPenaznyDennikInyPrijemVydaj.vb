Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
Public Class GridPenaznyDennikInyPrijemVydaj
    Inherits bXtraFormEcoSun

    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' The item panel in PageInit gets the same postfix; keep the two values equal.
        UPanelGridPokDok.DC_Postfix = "InyPV"
    End Sub

    Private PDCol As XPServerCollectionSourceSun  'Pok Doklady collection
    ''' <summary>
    ''' Stays Nothing until the items tab is first initialised.
    ''' </summary>
    Private UPanelGridPokDokPol As uPanelGridPenaznyDennik  'panel pre poloziek v caste Polotky

    Private Sub GridPokDok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Iný príjem/výdaj", True)
        'nastavenie filtra na zaklade algendy uctovny denik
        Dim uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        ' FixCriteria must be set before PDCol is built, because the collection takes the same
        ' criteria and so lists only documents of the InyPostup agenda.
        UPanelGridPokDok.FixCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("AgendaDennik.Kod=?", ObneDor.EcoSun.Data.eJUagenda.InyPrijem_InyVydaj)
        PDCol = New XPServerCollectionSourceSun(uow, GetType(ObneDor.EcoSun.Data.tPenaznyDennikDoklad), UPanelGridPokDok.FixCriteria, False)
        'To mi inicializuje panel , naplni grid a da do preferencii
        UPanelGridPokDok.InitAsParent(PDCol, GetType(EditPenaznyDennik), AplikaciaWin, False, False)
    End Sub

    'Volanie jednotlivych tabov pri inicializacii a naplnaeni tabov
    Private Sub XtraTabControl1_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit
        If page Is Me.TabPagePolozky Then
            UPanelGridPokDokPol = New uPanelGridPenaznyDennik
            page.AddPanel(UPanelGridPokDokPol, LayNew)
            UPanelGridPokDokPol.DC_Postfix = "InyPV"
            ' Turns on row editing before the panel is linked to its parent grid.
            UPanelGridPokDokPol.RezimPol = True 'toto zapina riadkovu edit....
            UPanelGridPokDokPol.InitAsChildPanel(UPanelGridPokDok, "Polozky", GetType(EditPenaznyDennik), AplikaciaWin, False, False)
        ElseIf page Is Me.TabPageDPH Then
            Dim uPanelGridDPH = New uPanelGridDPH
            page.AddPanel(uPanelGridDPH, LayNew)
            uPanelGridDPH.InitAsChildPanel(UPanelGridPokDok, "DphPolozky", GetType(EditDph), AplikaciaWin, False, False)
        ElseIf page Is Me.TabPagePoznamka Then
            Dim rtfPanel = New Fw.Win.RTFpanel
            page.AddUserControl(rtfPanel, Nothing)
            ' The note reads from the same PDCol as the document grid, which is only created in
            ' Load.
            rtfPanel.InitAsGridChild(UPanelGridPokDok, PDCol, "Poznamka", AplikaciaWin)
        ElseIf page Is Me.tabPrilohy Then

        End If
    End Sub

    'Metoda na vypnutie/ skrytie vsetkych zaloziek a casti podla noveho querOsoby nastavenia
    Private Sub XtraTabControl1_InitVisibility(ByVal tabControl As Fw.Win.bXtraTabControl) Handles XtraTabControl1.InitVisibility
        'zalozky
        Me.TabPageDPH.Visibility = Me.AplikaciaDataEcoSun.PlatcaDPH
        'cast dokladu
        Me.TabPageKontacie.Visibility = False
        Me.tabPrilohy.Visibility = False
    End Sub

End Class
End Namespace
