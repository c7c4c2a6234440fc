Namespace EcoSun.Win.Pam
Partial Class EditPracovnyPomer2
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPracovnyPomer2))
        '
        'BSearchLookUpEditXnoZamestnanec
        '
        Me.BSearchLookUpEditXnoZamestnanec.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoZamestnanec.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoZamestnanec.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditSadzbaZaPriechod
        '
        Me.BCalcEditSadzbaZaPriechod.EnterIndex = 0
        Me.BCalcEditSadzbaZaPriechod.EnterStop = False
        Me.BCalcEditSadzbaZaPriechod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSadzbaZaPriechod, "BCalcEditSadzbaZaPriechod")
        Me.BCalcEditSadzbaZaPriechod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSadzbaZaPriechod.Name = "BCalcEditSadzbaZaPriechod"
        Me.BCalcEditSadzbaZaPriechod.NemenitDisabledColor = False
        Me.BCalcEditSadzbaZaPriechod.NezobrazovatKalkulacku = True
        Me.BCalcEditSadzbaZaPriechod.NezobrazovatNulu = False
        Me.BCalcEditSadzbaZaPriechod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSadzbaZaPriechod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSadzbaZaPriechod.StyleController = Me.BLayoutControl1
        Me.BCalcEditSadzbaZaPriechod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCipInterneID2
        '
        Me.BTextEditCipInterneID2.EnterIndex = 0
        Me.BTextEditCipInterneID2.EnterStop = False
        Me.BTextEditCipInterneID2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCipInterneID2, "BTextEditCipInterneID2")
        Me.BTextEditCipInterneID2.MenuManager = Me.BarManagerEdit
        Me.BTextEditCipInterneID2.Name = "BTextEditCipInterneID2"
        Me.BTextEditCipInterneID2.NoUpAndDown = True
        Me.BTextEditCipInterneID2.ReadOnlyKeepNormalColors = True
        Me.BTextEditCipInterneID2.StyleController = Me.BLayoutControl1
        '
        'BCalcEditSkupinaStravnika
        '
        Me.BCalcEditSkupinaStravnika.EnterIndex = 0
        Me.BCalcEditSkupinaStravnika.EnterStop = False
        Me.BCalcEditSkupinaStravnika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSkupinaStravnika, "BCalcEditSkupinaStravnika")
        Me.BCalcEditSkupinaStravnika.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSkupinaStravnika.Name = "BCalcEditSkupinaStravnika"
        Me.BCalcEditSkupinaStravnika.NemenitDisabledColor = False
        Me.BCalcEditSkupinaStravnika.NezobrazovatKalkulacku = True
        Me.BCalcEditSkupinaStravnika.NezobrazovatNulu = False
        Me.BCalcEditSkupinaStravnika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSkupinaStravnika.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSkupinaStravnika.StyleController = Me.BLayoutControl1
        Me.BCalcEditSkupinaStravnika.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCipInterneID
        '
        Me.BTextEditCipInterneID.EnterIndex = 0
        Me.BTextEditCipInterneID.EnterStop = False
        Me.BTextEditCipInterneID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCipInterneID, "BTextEditCipInterneID")
        Me.BTextEditCipInterneID.MenuManager = Me.BarManagerEdit
        Me.BTextEditCipInterneID.Name = "BTextEditCipInterneID"
        Me.BTextEditCipInterneID.NoUpAndDown = True
        Me.BTextEditCipInterneID.ReadOnlyKeepNormalColors = True
        Me.BTextEditCipInterneID.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCipID
        '
        Me.BCalcEditCipID.EnterIndex = 0
        Me.BCalcEditCipID.EnterStop = False
        Me.BCalcEditCipID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCipID, "BCalcEditCipID")
        Me.BCalcEditCipID.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCipID.Name = "BCalcEditCipID"
        Me.BCalcEditCipID.NemenitDisabledColor = False
        Me.BCalcEditCipID.NezobrazovatKalkulacku = True
        Me.BCalcEditCipID.NezobrazovatNulu = False
        Me.BCalcEditCipID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCipID.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCipID.StyleController = Me.BLayoutControl1
        Me.BCalcEditCipID.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditDoplnkovyKod
        '
        Me.BImageComboBoxEditDoplnkovyKod.EnterIndex = 0
        Me.BImageComboBoxEditDoplnkovyKod.EnterStop = False
        Me.BImageComboBoxEditDoplnkovyKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditDoplnkovyKod, "BImageComboBoxEditDoplnkovyKod")
        Me.BImageComboBoxEditDoplnkovyKod.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDoplnkovyKod.Name = "BImageComboBoxEditDoplnkovyKod"
        Me.BImageComboBoxEditDoplnkovyKod.NoUpAndDown = True
        Me.BImageComboBoxEditDoplnkovyKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditDoplnkovyKod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditDoplnkovyKod.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPercentoZPztel
        '
        Me.BCalcEditPercentoZPztel.EnterIndex = 0
        Me.BCalcEditPercentoZPztel.EnterStop = False
        Me.BCalcEditPercentoZPztel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercentoZPztel, "BCalcEditPercentoZPztel")
        Me.BCalcEditPercentoZPztel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPercentoZPztel.Name = "BCalcEditPercentoZPztel"
        Me.BCalcEditPercentoZPztel.NemenitDisabledColor = False
        Me.BCalcEditPercentoZPztel.NezobrazovatKalkulacku = True
        Me.BCalcEditPercentoZPztel.NezobrazovatNulu = False
        Me.BCalcEditPercentoZPztel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoZPztel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercentoZPztel.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercentoZPztel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokZPtel
        '
        Me.BCalcEditPrispevokZPtel.EnterIndex = 0
        Me.BCalcEditPrispevokZPtel.EnterStop = False
        Me.BCalcEditPrispevokZPtel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrispevokZPtel, "BCalcEditPrispevokZPtel")
        Me.BCalcEditPrispevokZPtel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrispevokZPtel.Name = "BCalcEditPrispevokZPtel"
        Me.BCalcEditPrispevokZPtel.NemenitDisabledColor = False
        Me.BCalcEditPrispevokZPtel.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokZPtel.NezobrazovatNulu = False
        Me.BCalcEditPrispevokZPtel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrispevokZPtel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrispevokZPtel.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokZPtel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditZahranicnaLegislativa
        '
        Me.BCheckEditZahranicnaLegislativa.EnterIndex = 0
        Me.BCheckEditZahranicnaLegislativa.EnterStop = False
        Me.BCheckEditZahranicnaLegislativa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZahranicnaLegislativa, "BCheckEditZahranicnaLegislativa")
        Me.BCheckEditZahranicnaLegislativa.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZahranicnaLegislativa.Name = "BCheckEditZahranicnaLegislativa"
        Me.BCheckEditZahranicnaLegislativa.Properties.Caption = resources.GetString("BCheckEditZahranicnaLegislativa.Properties.Caption")
        Me.BCheckEditZahranicnaLegislativa.StyleController = Me.BLayoutControl1
        '
        'TabControlPracovnyPomer
        '
        Me.TabControlPracovnyPomer.AllowDrop = True
        resources.ApplyResources(Me.TabControlPracovnyPomer, "TabControlPracovnyPomer")
        Me.TabControlPracovnyPomer.Name = "TabControlPracovnyPomer"
        Me.TabControlPracovnyPomer.NoRestoreFromStorage = False
        Me.TabControlPracovnyPomer.SelectedTabPage = Me.tabMzdovePolozky
        Me.TabControlPracovnyPomer.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabMzdovePolozky, Me.tabNepritomnost, Me.tabOdchylky, Me.tabDDS, Me.tabELDP, Me.tabRLFO, Me.tabPrilohy, Me.tabInfoKartaObcanaEU, Me.tabInfoKartaObcana3Krajin, Me.tabRozdeleneHS})
        Me.TabControlPracovnyPomer.TabStop = False
        '
        'tabMzdovePolozky
        '
        Me.tabMzdovePolozky.ImageOptions.Image = My.Resources.Resources.Revenue_16x16
        Me.tabMzdovePolozky.Name = "tabMzdovePolozky"
        Me.tabMzdovePolozky.PageVisibleByUser = False
        Me.tabMzdovePolozky.PageVisibleOnFirstStart = True
        Me.tabMzdovePolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabMzdovePolozky, "tabMzdovePolozky")
        Me.tabMzdovePolozky.Visibility = True
        '
        'tabNepritomnost
        '
        Me.tabNepritomnost.ImageOptions.Image = My.Resources.Resources.health
        Me.tabNepritomnost.Name = "tabNepritomnost"
        Me.tabNepritomnost.PageVisibleByUser = True
        Me.tabNepritomnost.PageVisibleOnFirstStart = True
        Me.tabNepritomnost.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabNepritomnost, "tabNepritomnost")
        Me.tabNepritomnost.Visibility = True
        '
        'tabOdchylky
        '
        Me.tabOdchylky.ImageOptions.Image = My.Resources.Resources.RevenueSplit_16x16
        Me.tabOdchylky.Name = "tabOdchylky"
        Me.tabOdchylky.PageVisibleByUser = True
        Me.tabOdchylky.PageVisibleOnFirstStart = True
        Me.tabOdchylky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOdchylky, "tabOdchylky")
        Me.tabOdchylky.Visibility = True
        '
        'tabDDS
        '
        Me.tabDDS.ImageOptions.Image = My.Resources.Resources.company
        Me.tabDDS.Name = "tabDDS"
        Me.tabDDS.PageVisibleByUser = True
        Me.tabDDS.PageVisibleOnFirstStart = True
        Me.tabDDS.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabDDS, "tabDDS")
        Me.tabDDS.Visibility = True
        '
        'tabELDP
        '
        Me.tabELDP.ImageOptions.Image = My.Resources.Resources.Query
        Me.tabELDP.Name = "tabELDP"
        Me.tabELDP.PageVisibleByUser = True
        Me.tabELDP.PageVisibleOnFirstStart = True
        Me.tabELDP.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabELDP, "tabELDP")
        Me.tabELDP.Visibility = True
        '
        'tabRLFO
        '
        Me.tabRLFO.ImageOptions.Image = My.Resources.Resources.order_employee
        Me.tabRLFO.Name = "tabRLFO"
        Me.tabRLFO.PageVisibleByUser = True
        Me.tabRLFO.PageVisibleOnFirstStart = True
        Me.tabRLFO.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabRLFO, "tabRLFO")
        Me.tabRLFO.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
        '
        'tabInfoKartaObcanaEU
        '
        Me.tabInfoKartaObcanaEU.Name = "tabInfoKartaObcanaEU"
        Me.tabInfoKartaObcanaEU.PageVisibleByUser = True
        Me.tabInfoKartaObcanaEU.PageVisibleOnFirstStart = True
        Me.tabInfoKartaObcanaEU.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabInfoKartaObcanaEU, "tabInfoKartaObcanaEU")
        Me.tabInfoKartaObcanaEU.Visibility = True
        '
        'tabInfoKartaObcana3Krajin
        '
        Me.tabInfoKartaObcana3Krajin.Name = "tabInfoKartaObcana3Krajin"
        Me.tabInfoKartaObcana3Krajin.PageVisibleByUser = True
        Me.tabInfoKartaObcana3Krajin.PageVisibleOnFirstStart = True
        Me.tabInfoKartaObcana3Krajin.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabInfoKartaObcana3Krajin, "tabInfoKartaObcana3Krajin")
        Me.tabInfoKartaObcana3Krajin.Visibility = True
        '
        'tabRozdeleneHS
        '
        Me.tabRozdeleneHS.Name = "tabRozdeleneHS"
        Me.tabRozdeleneHS.PageVisibleByUser = True
        Me.tabRozdeleneHS.PageVisibleOnFirstStart = False
        Me.tabRozdeleneHS.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabRozdeleneHS, "tabRozdeleneHS")
        Me.tabRozdeleneHS.Visibility = True
        '
        'UPanelEditLabel1
        '
        resources.ApplyResources(Me.UPanelEditLabel1, "UPanelEditLabel1")
        Me.UPanelEditLabel1.Name = "UPanelEditLabel1"
        '
        'BCalcEditPredchdni
        '
        Me.BCalcEditPredchdni.EnterIndex = 0
        Me.BCalcEditPredchdni.EnterMoveNextControl = True
        Me.BCalcEditPredchdni.EnterStop = False
        Me.BCalcEditPredchdni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPredchdni, "BCalcEditPredchdni")
        Me.BCalcEditPredchdni.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPredchdni.Name = "BCalcEditPredchdni"
        Me.BCalcEditPredchdni.NemenitDisabledColor = False
        Me.BCalcEditPredchdni.NezobrazovatKalkulacku = True
        Me.BCalcEditPredchdni.NezobrazovatNulu = False
        Me.BCalcEditPredchdni.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredchdni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPredchRoky
        '
        Me.BCalcEditPredchRoky.EnterIndex = 0
        Me.BCalcEditPredchRoky.EnterMoveNextControl = True
        Me.BCalcEditPredchRoky.EnterStop = False
        Me.BCalcEditPredchRoky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPredchRoky, "BCalcEditPredchRoky")
        Me.BCalcEditPredchRoky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPredchRoky.Name = "BCalcEditPredchRoky"
        Me.BCalcEditPredchRoky.NemenitDisabledColor = False
        Me.BCalcEditPredchRoky.NezobrazovatKalkulacku = True
        Me.BCalcEditPredchRoky.NezobrazovatNulu = False
        Me.BCalcEditPredchRoky.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredchRoky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditM1_090
        '
        Me.BTextEditM1_090.EnterIndex = 0
        Me.BTextEditM1_090.EnterStop = False
        Me.BTextEditM1_090.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditM1_090, "BTextEditM1_090")
        Me.BTextEditM1_090.MenuManager = Me.BarManagerEdit
        Me.BTextEditM1_090.Name = "BTextEditM1_090"
        Me.BTextEditM1_090.NoUpAndDown = True
        Me.BTextEditM1_090.ReadOnlyKeepNormalColors = True
        Me.BTextEditM1_090.StyleController = Me.BLayoutControl1
        '
        'BTextEditBankovyUcetVS
        '
        Me.BTextEditBankovyUcetVS.EnterIndex = 0
        Me.BTextEditBankovyUcetVS.EnterStop = False
        Me.BTextEditBankovyUcetVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBankovyUcetVS, "BTextEditBankovyUcetVS")
        Me.BTextEditBankovyUcetVS.MenuManager = Me.BarManagerEdit
        Me.BTextEditBankovyUcetVS.Name = "BTextEditBankovyUcetVS"
        Me.BTextEditBankovyUcetVS.NoUpAndDown = True
        Me.BTextEditBankovyUcetVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditBankovyUcetVS.StyleController = Me.BLayoutControl1
        '
        'BLabel4
        '
        resources.ApplyResources(Me.BLabel4, "BLabel4")
        Me.BLabel4.Name = "BLabel4"
        '
        'BLabel3
        '
        resources.ApplyResources(Me.BLabel3, "BLabel3")
        Me.BLabel3.Name = "BLabel3"
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BCheckEditNeplatitNevycDov
        '
        Me.BCheckEditNeplatitNevycDov.EnterIndex = 0
        Me.BCheckEditNeplatitNevycDov.EnterStop = False
        Me.BCheckEditNeplatitNevycDov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeplatitNevycDov, "BCheckEditNeplatitNevycDov")
        Me.BCheckEditNeplatitNevycDov.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeplatitNevycDov.Name = "BCheckEditNeplatitNevycDov"
        Me.BCheckEditNeplatitNevycDov.Properties.Caption = resources.GetString("BCheckEditNeplatitNevycDov.Properties.Caption")
        Me.BCheckEditNeplatitNevycDov.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNepocitajSF
        '
        Me.BCheckEditNepocitajSF.EnterIndex = 0
        Me.BCheckEditNepocitajSF.EnterStop = False
        Me.BCheckEditNepocitajSF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepocitajSF, "BCheckEditNepocitajSF")
        Me.BCheckEditNepocitajSF.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepocitajSF.Name = "BCheckEditNepocitajSF"
        Me.BCheckEditNepocitajSF.Properties.Caption = resources.GetString("BCheckEditNepocitajSF.Properties.Caption")
        Me.BCheckEditNepocitajSF.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeodhlasovatZP
        '
        Me.BCheckEditNeodhlasovatZP.EnterIndex = 0
        Me.BCheckEditNeodhlasovatZP.EnterStop = False
        Me.BCheckEditNeodhlasovatZP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeodhlasovatZP, "BCheckEditNeodhlasovatZP")
        Me.BCheckEditNeodhlasovatZP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeodhlasovatZP.Name = "BCheckEditNeodhlasovatZP"
        Me.BCheckEditNeodhlasovatZP.Properties.Caption = resources.GetString("BCheckEditNeodhlasovatZP.Properties.Caption")
        Me.BCheckEditNeodhlasovatZP.StyleController = Me.BLayoutControl1
        '
        'BDateEditSkusobnaDobaDo
        '
        resources.ApplyResources(Me.BDateEditSkusobnaDobaDo, "BDateEditSkusobnaDobaDo")
        Me.BDateEditSkusobnaDobaDo.EnterIndex = 0
        Me.BDateEditSkusobnaDobaDo.EnterStop = False
        Me.BDateEditSkusobnaDobaDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditSkusobnaDobaDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditSkusobnaDobaDo.Name = "BDateEditSkusobnaDobaDo"
        Me.BDateEditSkusobnaDobaDo.NoUpAndDown = True
        Me.BDateEditSkusobnaDobaDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditSkusobnaDobaDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditSkusobnaDobaDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditSkusobnaDobaDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditSkusobnaDobaDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditSkusobnaDobaDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditSkusobnaDobaDo.StyleController = Me.BLayoutControl1
        '
        'BDateEditDobaUrcitaDo
        '
        resources.ApplyResources(Me.BDateEditDobaUrcitaDo, "BDateEditDobaUrcitaDo")
        Me.BDateEditDobaUrcitaDo.EnterIndex = 0
        Me.BDateEditDobaUrcitaDo.EnterStop = False
        Me.BDateEditDobaUrcitaDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDobaUrcitaDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDobaUrcitaDo.Name = "BDateEditDobaUrcitaDo"
        Me.BDateEditDobaUrcitaDo.NoUpAndDown = True
        Me.BDateEditDobaUrcitaDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDobaUrcitaDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDobaUrcitaDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDobaUrcitaDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDobaUrcitaDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDobaUrcitaDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDobaUrcitaDo.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditOdmenovanieDohody
        '
        resources.ApplyResources(Me.BImageComboBoxEditOdmenovanieDohody, "BImageComboBoxEditOdmenovanieDohody")
        Me.BImageComboBoxEditOdmenovanieDohody.EnterIndex = 0
        Me.BImageComboBoxEditOdmenovanieDohody.EnterMoveNextControl = True
        Me.BImageComboBoxEditOdmenovanieDohody.EnterStop = False
        Me.BImageComboBoxEditOdmenovanieDohody.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditOdmenovanieDohody.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditOdmenovanieDohody.Name = "BImageComboBoxEditOdmenovanieDohody"
        Me.BImageComboBoxEditOdmenovanieDohody.NoUpAndDown = True
        Me.BImageComboBoxEditOdmenovanieDohody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditOdmenovanieDohody.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditOdmenovanieDohody.Properties.NullText = resources.GetString("BImageComboBoxEditOdmenovanieDohody.Properties.NullText")
        Me.BImageComboBoxEditOdmenovanieDohody.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoBankovyUcet
        '
        Me.BLookUpEditXnoBankovyUcet.DajLenPrezeranie = False
        Me.BLookUpEditXnoBankovyUcet.DetailMember = Nothing
        Me.BLookUpEditXnoBankovyUcet.EditValueObject = Nothing
        Me.BLookUpEditXnoBankovyUcet.EnterIndex = 0
        Me.BLookUpEditXnoBankovyUcet.EnterMoveNextControl = True
        Me.BLookUpEditXnoBankovyUcet.EnterStop = False
        Me.BLookUpEditXnoBankovyUcet.Funkcie = Nothing
        Me.BLookUpEditXnoBankovyUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoBankovyUcet, "BLookUpEditXnoBankovyUcet")
        Me.BLookUpEditXnoBankovyUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoBankovyUcet.Name = "BLookUpEditXnoBankovyUcet"
        Me.BLookUpEditXnoBankovyUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoBankovyUcet.NoUpAndDown = True
        Me.BLookUpEditXnoBankovyUcet.ParentObject = Nothing
        Me.BLookUpEditXnoBankovyUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoBankovyUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoBankovyUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoBankovyUcet.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoBankovyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoBankovyUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoBankovyUcet.Properties.NullText = resources.GetString("BLookUpEditXnoBankovyUcet.Properties.NullText")
        Me.BLookUpEditXnoBankovyUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoBankovyUcet.VypniEditTlacitka = True
        Me.BLookUpEditXnoBankovyUcet.VypniGridTlacitko = True
        Me.BLookUpEditXnoBankovyUcet.VypniNovy = False
        Me.BLookUpEditXnoBankovyUcet.VypniTriBodkyTlacitka = True
        '
        'BCheckEditUplatnitOPpreZP
        '
        Me.BCheckEditUplatnitOPpreZP.EnterIndex = 0
        Me.BCheckEditUplatnitOPpreZP.EnterMoveNextControl = True
        Me.BCheckEditUplatnitOPpreZP.EnterStop = False
        Me.BCheckEditUplatnitOPpreZP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUplatnitOPpreZP, "BCheckEditUplatnitOPpreZP")
        Me.BCheckEditUplatnitOPpreZP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUplatnitOPpreZP.Name = "BCheckEditUplatnitOPpreZP"
        Me.BCheckEditUplatnitOPpreZP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditUplatnitOPpreZP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUplatnitOPpreZP.Properties.Caption = resources.GetString("BCheckEditUplatnitOPpreZP.Properties.Caption")
        Me.BCheckEditUplatnitOPpreZP.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcDovodUkoncenia
        '
        Me.BLookUpEditXpcDovodUkoncenia.DajLenPrezeranie = False
        Me.BLookUpEditXpcDovodUkoncenia.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcDovodUkoncenia, "BLookUpEditXpcDovodUkoncenia")
        Me.BLookUpEditXpcDovodUkoncenia.EnterIndex = 0
        Me.BLookUpEditXpcDovodUkoncenia.EnterMoveNextControl = True
        Me.BLookUpEditXpcDovodUkoncenia.EnterStop = False
        Me.BLookUpEditXpcDovodUkoncenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcDovodUkoncenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDovodUkoncenia.Name = "BLookUpEditXpcDovodUkoncenia"
        Me.BLookUpEditXpcDovodUkoncenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDovodUkoncenia.NoUpAndDown = True
        Me.BLookUpEditXpcDovodUkoncenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcDovodUkoncenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcDovodUkoncenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDovodUkoncenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDovodUkoncenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDovodUkoncenia.Properties.NullText = resources.GetString("BLookUpEditXpcDovodUkoncenia.Properties.NullText")
        Me.BLookUpEditXpcDovodUkoncenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDovodUkoncenia.VypniTriBodkyTlacitka = True
        '
        'BTextEditPracOblek
        '
        Me.BTextEditPracOblek.EnterIndex = 0
        Me.BTextEditPracOblek.EnterMoveNextControl = True
        Me.BTextEditPracOblek.EnterStop = False
        Me.BTextEditPracOblek.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPracOblek, "BTextEditPracOblek")
        Me.BTextEditPracOblek.Name = "BTextEditPracOblek"
        Me.BTextEditPracOblek.NoUpAndDown = True
        Me.BTextEditPracOblek.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPracOblek.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPracOblek.ReadOnlyKeepNormalColors = True
        Me.BTextEditPracOblek.StyleController = Me.BLayoutControl1
        '
        'BTextEditPracObuv
        '
        Me.BTextEditPracObuv.EnterIndex = 0
        Me.BTextEditPracObuv.EnterMoveNextControl = True
        Me.BTextEditPracObuv.EnterStop = False
        Me.BTextEditPracObuv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPracObuv, "BTextEditPracObuv")
        Me.BTextEditPracObuv.Name = "BTextEditPracObuv"
        Me.BTextEditPracObuv.NoUpAndDown = True
        Me.BTextEditPracObuv.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPracObuv.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPracObuv.ReadOnlyKeepNormalColors = True
        Me.BTextEditPracObuv.StyleController = Me.BLayoutControl1
        '
        'BCalcEditZapocitaneMesiace
        '
        Me.BCalcEditZapocitaneMesiace.EnterIndex = 0
        Me.BCalcEditZapocitaneMesiace.EnterMoveNextControl = True
        Me.BCalcEditZapocitaneMesiace.EnterStop = False
        Me.BCalcEditZapocitaneMesiace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZapocitaneMesiace, "BCalcEditZapocitaneMesiace")
        Me.BCalcEditZapocitaneMesiace.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZapocitaneMesiace.Name = "BCalcEditZapocitaneMesiace"
        Me.BCalcEditZapocitaneMesiace.NemenitDisabledColor = False
        Me.BCalcEditZapocitaneMesiace.NezobrazovatKalkulacku = True
        Me.BCalcEditZapocitaneMesiace.NezobrazovatNulu = False
        Me.BCalcEditZapocitaneMesiace.StyleController = Me.BLayoutControl1
        Me.BCalcEditZapocitaneMesiace.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZapocitaneRoky
        '
        Me.BCalcEditZapocitaneRoky.EnterIndex = 0
        Me.BCalcEditZapocitaneRoky.EnterMoveNextControl = True
        Me.BCalcEditZapocitaneRoky.EnterStop = False
        Me.BCalcEditZapocitaneRoky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZapocitaneRoky, "BCalcEditZapocitaneRoky")
        Me.BCalcEditZapocitaneRoky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZapocitaneRoky.Name = "BCalcEditZapocitaneRoky"
        Me.BCalcEditZapocitaneRoky.NemenitDisabledColor = False
        Me.BCalcEditZapocitaneRoky.NezobrazovatKalkulacku = True
        Me.BCalcEditZapocitaneRoky.NezobrazovatNulu = False
        Me.BCalcEditZapocitaneRoky.StyleController = Me.BLayoutControl1
        Me.BCalcEditZapocitaneRoky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVyplatneMiesto
        '
        Me.BCalcEditVyplatneMiesto.EnterIndex = 0
        Me.BCalcEditVyplatneMiesto.EnterMoveNextControl = True
        Me.BCalcEditVyplatneMiesto.EnterStop = False
        Me.BCalcEditVyplatneMiesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVyplatneMiesto, "BCalcEditVyplatneMiesto")
        Me.BCalcEditVyplatneMiesto.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyplatneMiesto.Name = "BCalcEditVyplatneMiesto"
        Me.BCalcEditVyplatneMiesto.NemenitDisabledColor = False
        Me.BCalcEditVyplatneMiesto.NezobrazovatKalkulacku = True
        Me.BCalcEditVyplatneMiesto.NezobrazovatNulu = False
        Me.BCalcEditVyplatneMiesto.Properties.Appearance.Options.UseTextOptions = True
        Me.BCalcEditVyplatneMiesto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BCalcEditVyplatneMiesto.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BCalcEditVyplatneMiesto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BCalcEditVyplatneMiesto.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BCalcEditVyplatneMiesto.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BCalcEditVyplatneMiesto.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyplatneMiesto.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcPracovnaFunkcia
        '
        Me.BLookUpEditXpcPracovnaFunkcia.DajLenPrezeranie = False
        Me.BLookUpEditXpcPracovnaFunkcia.EditValueObject = Nothing
        Me.BLookUpEditXpcPracovnaFunkcia.EnterIndex = 0
        Me.BLookUpEditXpcPracovnaFunkcia.EnterMoveNextControl = True
        Me.BLookUpEditXpcPracovnaFunkcia.EnterStop = False
        Me.BLookUpEditXpcPracovnaFunkcia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPracovnaFunkcia, "BLookUpEditXpcPracovnaFunkcia")
        Me.BLookUpEditXpcPracovnaFunkcia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPracovnaFunkcia.Name = "BLookUpEditXpcPracovnaFunkcia"
        Me.BLookUpEditXpcPracovnaFunkcia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPracovnaFunkcia.NoUpAndDown = True
        Me.BLookUpEditXpcPracovnaFunkcia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcPracovnaFunkcia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcPracovnaFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcPracovnaFunkcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPracovnaFunkcia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPracovnaFunkcia.Properties.NullText = resources.GetString("BLookUpEditXpcPracovnaFunkcia.Properties.NullText")
        Me.BLookUpEditXpcPracovnaFunkcia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPracovnaFunkcia.VypniTriBodkyTlacitka = False
        '
        'BCheckEditPrispevokOdbory
        '
        Me.BCheckEditPrispevokOdbory.EnterIndex = 0
        Me.BCheckEditPrispevokOdbory.EnterMoveNextControl = True
        Me.BCheckEditPrispevokOdbory.EnterStop = False
        Me.BCheckEditPrispevokOdbory.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrispevokOdbory, "BCheckEditPrispevokOdbory")
        Me.BCheckEditPrispevokOdbory.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPrispevokOdbory.Name = "BCheckEditPrispevokOdbory"
        Me.BCheckEditPrispevokOdbory.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPrispevokOdbory.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPrispevokOdbory.Properties.Caption = resources.GetString("BCheckEditPrispevokOdbory.Properties.Caption")
        Me.BCheckEditPrispevokOdbory.StyleController = Me.BLayoutControl1
        '
        'BTextEditPriplatokStazeneSadzba
        '
        Me.BTextEditPriplatokStazeneSadzba.EnterIndex = 0
        Me.BTextEditPriplatokStazeneSadzba.EnterMoveNextControl = True
        Me.BTextEditPriplatokStazeneSadzba.EnterStop = False
        Me.BTextEditPriplatokStazeneSadzba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPriplatokStazeneSadzba, "BTextEditPriplatokStazeneSadzba")
        Me.BTextEditPriplatokStazeneSadzba.Name = "BTextEditPriplatokStazeneSadzba"
        Me.BTextEditPriplatokStazeneSadzba.NoUpAndDown = True
        Me.BTextEditPriplatokStazeneSadzba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPriplatokStazeneSadzba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPriplatokStazeneSadzba.ReadOnlyKeepNormalColors = True
        Me.BTextEditPriplatokStazeneSadzba.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNaUcet
        '
        Me.BCheckEditNaUcet.EnterIndex = 0
        Me.BCheckEditNaUcet.EnterMoveNextControl = True
        Me.BCheckEditNaUcet.EnterStop = False
        Me.BCheckEditNaUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNaUcet, "BCheckEditNaUcet")
        Me.BCheckEditNaUcet.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNaUcet.Name = "BCheckEditNaUcet"
        Me.BCheckEditNaUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNaUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNaUcet.Properties.Caption = resources.GetString("BCheckEditNaUcet.Properties.Caption")
        Me.BCheckEditNaUcet.StyleController = Me.BLayoutControl1
        '
        'BLookUpHospodarskeStredisko
        '
        Me.BLookUpHospodarskeStredisko.DajLenPrezeranie = False
        Me.BLookUpHospodarskeStredisko.EditValueObject = Nothing
        Me.BLookUpHospodarskeStredisko.EnterIndex = 0
        Me.BLookUpHospodarskeStredisko.EnterMoveNextControl = True
        Me.BLookUpHospodarskeStredisko.EnterStop = False
        Me.BLookUpHospodarskeStredisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpHospodarskeStredisko, "BLookUpHospodarskeStredisko")
        Me.BLookUpHospodarskeStredisko.MenuManager = Me.BarManagerEdit
        Me.BLookUpHospodarskeStredisko.Name = "BLookUpHospodarskeStredisko"
        Me.BLookUpHospodarskeStredisko.NoCriteriaAutoHodnota = False
        Me.BLookUpHospodarskeStredisko.NoUpAndDown = True
        Me.BLookUpHospodarskeStredisko.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpHospodarskeStredisko.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpHospodarskeStredisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpHospodarskeStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpHospodarskeStredisko.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpHospodarskeStredisko.Properties.NullText = resources.GetString("BLookUpHospodarskeStredisko.Properties.NullText")
        Me.BLookUpHospodarskeStredisko.StyleController = Me.BLayoutControl1
        Me.BLookUpHospodarskeStredisko.VypniTriBodkyTlacitka = False
        '
        'BCheckEditUplatnitBonus
        '
        Me.BCheckEditUplatnitBonus.EnterIndex = 0
        Me.BCheckEditUplatnitBonus.EnterMoveNextControl = True
        Me.BCheckEditUplatnitBonus.EnterStop = False
        Me.BCheckEditUplatnitBonus.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUplatnitBonus, "BCheckEditUplatnitBonus")
        Me.BCheckEditUplatnitBonus.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUplatnitBonus.Name = "BCheckEditUplatnitBonus"
        Me.BCheckEditUplatnitBonus.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditUplatnitBonus.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUplatnitBonus.Properties.Caption = resources.GetString("BCheckEditUplatnitBonus.Properties.Caption")
        Me.BCheckEditUplatnitBonus.StyleController = Me.BLayoutControl1
        '
        'bDateEditKoniecPP
        '
        resources.ApplyResources(Me.bDateEditKoniecPP, "bDateEditKoniecPP")
        Me.bDateEditKoniecPP.EnterIndex = 0
        Me.bDateEditKoniecPP.EnterMoveNextControl = True
        Me.bDateEditKoniecPP.EnterStop = False
        Me.bDateEditKoniecPP.HodnotaAutomatickyPamatat = False
        Me.bDateEditKoniecPP.MenuManager = Me.BarManagerEdit
        Me.bDateEditKoniecPP.Name = "bDateEditKoniecPP"
        Me.bDateEditKoniecPP.NoUpAndDown = True
        Me.bDateEditKoniecPP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditKoniecPP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditKoniecPP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditKoniecPP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.bDateEditKoniecPP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditKoniecPP.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.bDateEditKoniecPP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditKoniecPP.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.bDateEditKoniecPP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    End Sub

End Class
End Namespace
