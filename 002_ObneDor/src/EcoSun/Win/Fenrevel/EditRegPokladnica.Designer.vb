Namespace EcoSun.Win.Fenrevel

Partial Class EditRegPokladnica
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Metóda vyžadovaná pre podporu Návrhára - neupravujte jej obsah v editore kódu.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRegPokladnica))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditZariadenia = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLookUpEditCennik = New ObneDor.Fw.Win.bLookUpEdit()
        Me.UPanelGridParagonPol = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridParagon = New uPanelGridRpDoklady()
        Me.BTextEditHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoradoveCisloRP = New ObneDor.Fw.Win.bTextEdit()
        Me.PopupContainerEdit1 = New DevExpress.XtraEditors.PopupContainerEdit()
        Me.PopupContainerControl1 = New DevExpress.XtraEditors.PopupContainerControl()
        Me.VyberTypuCeny1 = New ObneDor.EcoSun.Win.Fenrevel.VyberTypuCeny()
        Me.BLabelDKPData = New ObneDor.Fw.Win.bLabel()
        Me.BLabelDKP = New ObneDor.Fw.Win.bLabel()
        Me.BMemoEditLog = New ObneDor.Fw.Win.bMemoEdit()
        Me.UPanelGridRpKarta1 = New uPanelGridRpKarta()
        Me.UPanelGridRpPolozky1 = New uPanelGridRpPolozky()
        Me.BLookUpEditXnoTypDokladu = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditZmenaCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.UPanelGridSkupiny = New uPanelGridRpDepTovSkupiny()
        Me.UPanelGridDepartmenty = New uPanelGridRpDepartmenty()
        Me.BLookUpEditXnoSklad = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSimpleButtonGFXHeaderUpload = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGFXHeaderDownload = New ObneDor.Fw.Win.bSimpleButton()
        Me.SeparatorControl3 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BTextEditDGL = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHGL = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabelInfoDolneLogo = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelInfoHorneLogo = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditHorneLogo11 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHorneLogo10 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDolneLogo9 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDolneLogo8 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDolneLogo7 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDolneLogo6 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDolneLogo5 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabelInfo = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelJeFiskalData = New ObneDor.Fw.Win.bLabel()
        Me.BLabelJeFiskal = New ObneDor.Fw.Win.bLabel()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BLabelControl2 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditDolneLogo4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDolneLogo3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDolneLogo2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDolneLogo1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonTXTHeaderUpload = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTXTHeaderDownload = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditHorneLogo9 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHorneLogo8 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHorneLogo7 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHorneLogo6 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHorneLogo5 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHorneLogo4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHorneLogo3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHorneLogo2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHorneLogo1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonRead = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelSwVerziaData = New ObneDor.Fw.Win.bLabel()
        Me.BLabelRpNazovData = New ObneDor.Fw.Win.bLabel()
        Me.BLabelSwVerzia = New ObneDor.Fw.Win.bLabel()
        Me.BLabelErpNazov = New ObneDor.Fw.Win.bLabel()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BImageComboBoxEditVyrobca = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditKrajina = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditTyp = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditXnoPort = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLabelControl3 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl4 = New ObneDor.Fw.Win.bLabelControl()
        Me.BPictureEditHorneLogo = New ObneDor.Fw.Win.bPictureEdit()
        Me.BPictureEditDolneLogo = New ObneDor.Fw.Win.bPictureEdit()
        Me.BSimpleButtonSelectHorneLogo = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSelectDolneLogo = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelInfoHGL = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelInfoDGL = New ObneDor.Fw.Win.bLabelControl()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.tabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.layoutControlGroupParams = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemSeparator = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKrajina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPort = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyrobca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMeno = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layHeslo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCennik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupTabTXTLogos = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupTXTLogos = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemH1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemH2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemR3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemR4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemR5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemR6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemR7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemR8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemR9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemR10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemR11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemD9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemD8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemD7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemD6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemD5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemD4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemD3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemD2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemD1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupGFXLogos = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemBU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemBD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDGLC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemHGLC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemBtnLogo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupTS = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.layoutControlGroupKarty = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlGroupTrzby = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPLU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupTrzbyFP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem3 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckedComboBoxEditZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditCennik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoradoveCisloRP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControl1.SuspendLayout()
        CType(Me.BMemoEditLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZmenaCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDGL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHGL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHorneLogo11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHorneLogo10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDolneLogo9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDolneLogo8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDolneLogo7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDolneLogo6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDolneLogo5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDolneLogo4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDolneLogo3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDolneLogo2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDolneLogo1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHorneLogo9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHorneLogo8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHorneLogo7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHorneLogo6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHorneLogo5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHorneLogo4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHorneLogo3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHorneLogo2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHorneLogo1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKrajina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPictureEditHorneLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPictureEditDolneLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupParams, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKrajina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCennik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTabTXTLogos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTXTLogos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemR4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemR5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemR6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemR7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemR8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemR9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemR10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemR11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemD9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemD8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemD7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemD6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemD5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemD4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemD3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupGFXLogos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDGLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHGLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBtnLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTrzby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPLU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTrzbyFP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 565)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 64)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(675, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditCennik)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridParagonPol)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridParagon)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHeslo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMeno)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoradoveCisloRP)
        Me.BLayoutControl1.Controls.Add(Me.PopupContainerEdit1)
        Me.BLayoutControl1.Controls.Add(Me.PopupContainerControl1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelDKPData)
        Me.BLayoutControl1.Controls.Add(Me.BLabelDKP)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditLog)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridRpKarta1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridRpPolozky1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZmenaCeny)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSkupiny)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDepartmenty)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSklad)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGFXHeaderUpload)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGFXHeaderDownload)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDGL)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHGL)
        Me.BLayoutControl1.Controls.Add(Me.BLabelInfoDolneLogo)
        Me.BLayoutControl1.Controls.Add(Me.BLabelInfoHorneLogo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHorneLogo11)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHorneLogo10)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDolneLogo9)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDolneLogo8)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDolneLogo7)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDolneLogo6)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDolneLogo5)
        Me.BLayoutControl1.Controls.Add(Me.BLabelInfo)
        Me.BLayoutControl1.Controls.Add(Me.BLabelJeFiskalData)
        Me.BLayoutControl1.Controls.Add(Me.BLabelJeFiskal)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDolneLogo4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDolneLogo3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDolneLogo2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDolneLogo1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTXTHeaderUpload)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTXTHeaderDownload)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHorneLogo9)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHorneLogo8)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHorneLogo7)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHorneLogo6)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHorneLogo5)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHorneLogo4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHorneLogo3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHorneLogo2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHorneLogo1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRead)
        Me.BLayoutControl1.Controls.Add(Me.BLabelSwVerziaData)
        Me.BLayoutControl1.Controls.Add(Me.BLabelRpNazovData)
        Me.BLayoutControl1.Controls.Add(Me.BLabelSwVerzia)
        Me.BLayoutControl1.Controls.Add(Me.BLabelErpNazov)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKrajina)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTyp)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPort)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl4)
        Me.BLayoutControl1.Controls.Add(Me.BPictureEditHorneLogo)
        Me.BLayoutControl1.Controls.Add(Me.BPictureEditDolneLogo)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSelectHorneLogo)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSelectDolneLogo)
        Me.BLayoutControl1.Controls.Add(Me.BLabelInfoHGL)
        Me.BLayoutControl1.Controls.Add(Me.BLabelInfoDGL)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem32})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(862, 297, 717, 503))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(675, 541)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckedComboBoxEditZariadenia
        '
        Me.BCheckedComboBoxEditZariadenia.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditZariadenia.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditZariadenia.Location = New System.Drawing.Point(141, 278)
        Me.BCheckedComboBoxEditZariadenia.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditZariadenia.Name = "BCheckedComboBoxEditZariadenia"
        Me.BCheckedComboBoxEditZariadenia.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditZariadenia.NoUpAndDown = False
        Me.BCheckedComboBoxEditZariadenia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditZariadenia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditZariadenia.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditZariadenia.Properties.NullText = "Všetky zariadenia"
        Me.BCheckedComboBoxEditZariadenia.Properties.NullValuePrompt = "Všetky zariadenia"
        Me.BCheckedComboBoxEditZariadenia.Size = New System.Drawing.Size(228, 20)
        Me.BCheckedComboBoxEditZariadenia.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditZariadenia.TabIndex = 131
        '
        'BLookUpEditCennik
        '
        Me.BLookUpEditCennik.DajLenPrezeranie = False
        Me.BLookUpEditCennik.EditValueObject = Nothing
        Me.BLookUpEditCennik.EnterIndex = 0
        Me.BLookUpEditCennik.EnterStop = False
        Me.BLookUpEditCennik.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditCennik.Location = New System.Drawing.Point(141, 182)
        Me.BLookUpEditCennik.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditCennik.Name = "BLookUpEditCennik"
        Me.BLookUpEditCennik.NoCriteriaAutoHodnota = False
        Me.BLookUpEditCennik.NoUpAndDown = True
        Me.BLookUpEditCennik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditCennik.Size = New System.Drawing.Size(228, 20)
        Me.BLookUpEditCennik.StyleController = Me.BLayoutControl1
        Me.BLookUpEditCennik.TabIndex = 130
        Me.BLookUpEditCennik.VypniTriBodkyTlacitka = False
        '
        'UPanelGridParagonPol
        '
        Me.UPanelGridParagonPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridParagonPol.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridParagonPol.ChangeColumnsDict = Nothing
        Me.UPanelGridParagonPol.DataObjectType = Nothing
        Me.UPanelGridParagonPol.DataSource = Nothing
        Me.UPanelGridParagonPol.DataTypeCollection = Nothing
        Me.UPanelGridParagonPol.DC_Postfix = ""
        Me.UPanelGridParagonPol.ExportImport = False
        Me.UPanelGridParagonPol.filteringUIContext = Nothing
        Me.UPanelGridParagonPol.FormatColumnsDict = Nothing
        Me.UPanelGridParagonPol.GridID = Nothing
        Me.UPanelGridParagonPol.GridStatusBar = CType(0, Byte)
        Me.UPanelGridParagonPol.IsLinqDatasource = False
        Me.UPanelGridParagonPol.jePrezeraciMod = False
        Me.UPanelGridParagonPol.KontrolovatChybneSumare = False
        Me.UPanelGridParagonPol.LinqIFSource = Nothing
        Me.UPanelGridParagonPol.Location = New System.Drawing.Point(13, 322)
        Me.UPanelGridParagonPol.MaSumary = False
        Me.UPanelGridParagonPol.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridParagonPol.Name = "UPanelGridParagonPol"
        Me.UPanelGridParagonPol.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridParagonPol.NechcemNacitavatPohlady = False
        Me.UPanelGridParagonPol.NechcemSpravuFiltrov = False
        Me.UPanelGridParagonPol.NedavatMesiacDoTextu = False
        Me.UPanelGridParagonPol.NotSaveRestore = False
        Me.UPanelGridParagonPol.oAplikaciaData = Nothing
        Me.UPanelGridParagonPol.oAplikaciaWin = Nothing
        Me.UPanelGridParagonPol.ObdobiePanelu = Nothing
        Me.UPanelGridParagonPol.Oid = ""
        Me.UPanelGridParagonPol.oStlpceHelper = Nothing
        Me.UPanelGridParagonPol.ParentPanel = Nothing
        Me.UPanelGridParagonPol.PivotForm = Nothing
        Me.UPanelGridParagonPol.PomObjectType = Nothing
        Me.UPanelGridParagonPol.PovolDragDropNaPaneli = False
        Me.UPanelGridParagonPol.PriamaTlac = False
        Me.UPanelGridParagonPol.QuickSearchEnabled = False
        Me.UPanelGridParagonPol.RiadkovaEditacia = False
        Me.UPanelGridParagonPol.RokVisible = False
        Me.UPanelGridParagonPol.SchovavatTooBar = False
        Me.UPanelGridParagonPol.SchovavatZalozku = False
        Me.UPanelGridParagonPol.Size = New System.Drawing.Size(653, 186)
        Me.UPanelGridParagonPol.SpravcaRozlozeni = Nothing
        Me.UPanelGridParagonPol.StlpcePostFix = Nothing
        Me.UPanelGridParagonPol.StlpcePostFixPivot = Nothing
        Me.UPanelGridParagonPol.TabIndex = 129
        Me.UPanelGridParagonPol.Uow = Nothing
        Me.UPanelGridParagonPol.UseQuickSearch = True
        Me.UPanelGridParagonPol.ZakazKopia = False
        Me.UPanelGridParagonPol.ZobrazitBarNadpis = True
        '
        'UPanelGridParagon
        '
        Me.UPanelGridParagon.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridParagon.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridParagon.ChangeColumnsDict = Nothing
        Me.UPanelGridParagon.DataObjectType = Nothing
        Me.UPanelGridParagon.DataSource = Nothing
        Me.UPanelGridParagon.DataTypeCollection = Nothing
        Me.UPanelGridParagon.DC_Postfix = ""
        Me.UPanelGridParagon.ExportImport = False
        Me.UPanelGridParagon.filteringUIContext = Nothing
        Me.UPanelGridParagon.FormatColumnsDict = Nothing
        Me.UPanelGridParagon.GridID = Nothing
        Me.UPanelGridParagon.GridStatusBar = CType(0, Byte)
        Me.UPanelGridParagon.IsLinqDatasource = False
        Me.UPanelGridParagon.jePrezeraciMod = False
        Me.UPanelGridParagon.KontrolovatChybneSumare = False
        Me.UPanelGridParagon.LinqIFSource = Nothing
        Me.UPanelGridParagon.Location = New System.Drawing.Point(13, 36)
        Me.UPanelGridParagon.MaSumary = False
        Me.UPanelGridParagon.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridParagon.Name = "UPanelGridParagon"
        Me.UPanelGridParagon.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridParagon.NechcemNacitavatPohlady = False
        Me.UPanelGridParagon.NechcemSpravuFiltrov = False
        Me.UPanelGridParagon.NedavatMesiacDoTextu = False
        Me.UPanelGridParagon.NotSaveRestore = False
        Me.UPanelGridParagon.oAplikaciaData = Nothing
        Me.UPanelGridParagon.oAplikaciaWin = Nothing
        Me.UPanelGridParagon.ObdobiePanelu = Nothing
        Me.UPanelGridParagon.Oid = ""
        Me.UPanelGridParagon.oStlpceHelper = Nothing
        Me.UPanelGridParagon.ParentPanel = Nothing
        Me.UPanelGridParagon.PivotForm = Nothing
        Me.UPanelGridParagon.PomObjectType = Nothing
        Me.UPanelGridParagon.PovolDragDropNaPaneli = False
        Me.UPanelGridParagon.PriamaTlac = False
        Me.UPanelGridParagon.QuickSearchEnabled = False
        Me.UPanelGridParagon.RiadkovaEditacia = False
        Me.UPanelGridParagon.RokVisible = False
        Me.UPanelGridParagon.SchovavatTooBar = False
        Me.UPanelGridParagon.SchovavatZalozku = False
        Me.UPanelGridParagon.Size = New System.Drawing.Size(653, 266)
        Me.UPanelGridParagon.SpravcaRozlozeni = Nothing
        Me.UPanelGridParagon.StlpcePostFix = Nothing
        Me.UPanelGridParagon.StlpcePostFixPivot = Nothing
        Me.UPanelGridParagon.TabIndex = 128
        Me.UPanelGridParagon.Uow = Nothing
        Me.UPanelGridParagon.UseQuickSearch = True
        Me.UPanelGridParagon.ZakazKopia = False
        Me.UPanelGridParagon.ZobrazitBarNadpis = False
        '
        'BTextEditHeslo
        '
        Me.BTextEditHeslo.EnterIndex = 0
        Me.BTextEditHeslo.EnterStop = False
        Me.BTextEditHeslo.HodnotaAutomatickyPamatat = False
        Me.BTextEditHeslo.Location = New System.Drawing.Point(141, 158)
        Me.BTextEditHeslo.MenuManager = Me.BarManagerEdit
        Me.BTextEditHeslo.Name = "BTextEditHeslo"
        Me.BTextEditHeslo.NoUpAndDown = True
        Me.BTextEditHeslo.ReadOnlyKeepNormalColors = True
        Me.BTextEditHeslo.Size = New System.Drawing.Size(228, 20)
        Me.BTextEditHeslo.StyleController = Me.BLayoutControl1
        Me.BTextEditHeslo.TabIndex = 126
        '
        'BTextEditMeno
        '
        Me.BTextEditMeno.EnterIndex = 0
        Me.BTextEditMeno.EnterStop = False
        Me.BTextEditMeno.HodnotaAutomatickyPamatat = False
        Me.BTextEditMeno.Location = New System.Drawing.Point(141, 134)
        Me.BTextEditMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditMeno.Name = "BTextEditMeno"
        Me.BTextEditMeno.NoUpAndDown = True
        Me.BTextEditMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditMeno.Size = New System.Drawing.Size(228, 20)
        Me.BTextEditMeno.StyleController = Me.BLayoutControl1
        Me.BTextEditMeno.TabIndex = 125
        '
        'BTextEditPoradoveCisloRP
        '
        Me.BTextEditPoradoveCisloRP.EnterIndex = 0
        Me.BTextEditPoradoveCisloRP.EnterStop = False
        Me.BTextEditPoradoveCisloRP.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoradoveCisloRP.Location = New System.Drawing.Point(141, 38)
        Me.BTextEditPoradoveCisloRP.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoradoveCisloRP.Name = "BTextEditPoradoveCisloRP"
        Me.BTextEditPoradoveCisloRP.NoUpAndDown = True
        Me.BTextEditPoradoveCisloRP.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoradoveCisloRP.Size = New System.Drawing.Size(228, 20)
        Me.BTextEditPoradoveCisloRP.StyleController = Me.BLayoutControl1
        Me.BTextEditPoradoveCisloRP.TabIndex = 124
        '
        'PopupContainerEdit1
        '
        Me.PopupContainerEdit1.Location = New System.Drawing.Point(141, 230)
        Me.PopupContainerEdit1.Name = "PopupContainerEdit1"
        Me.PopupContainerEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PopupContainerEdit1.Properties.PopupControl = Me.PopupContainerControl1
        Me.PopupContainerEdit1.Properties.ShowPopupCloseButton = False
        Me.PopupContainerEdit1.Size = New System.Drawing.Size(228, 20)
        Me.PopupContainerEdit1.StyleController = Me.BLayoutControl1
        Me.PopupContainerEdit1.TabIndex = 123
        '
        'PopupContainerControl1
        '
        Me.PopupContainerControl1.Controls.Add(Me.VyberTypuCeny1)
        Me.PopupContainerControl1.Location = New System.Drawing.Point(459, 388)
        Me.PopupContainerControl1.Name = "PopupContainerControl1"
        Me.PopupContainerControl1.Size = New System.Drawing.Size(200, 121)
        Me.PopupContainerControl1.TabIndex = 122
        '
        'VyberTypuCeny1
        '
        Me.VyberTypuCeny1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.VyberTypuCeny1.Location = New System.Drawing.Point(12, 3)
        Me.VyberTypuCeny1.Name = "VyberTypuCeny1"
        Me.VyberTypuCeny1.Size = New System.Drawing.Size(188, 121)
        Me.VyberTypuCeny1.TabIndex = 0
        '
        'BLabelDKPData
        '
        Me.BLabelDKPData.Location = New System.Drawing.Point(15, 276)
        Me.BLabelDKPData.Name = "BLabelDKPData"
        Me.BLabelDKPData.Padding = New System.Windows.Forms.Padding(10)
        Me.BLabelDKPData.Size = New System.Drawing.Size(431, 20)
        Me.BLabelDKPData.TabIndex = 74
        Me.BLabelDKPData.Text = "-"
        Me.BLabelDKPData.Visible = False
        '
        'BLabelDKP
        '
        Me.BLabelDKP.Location = New System.Drawing.Point(15, 276)
        Me.BLabelDKP.Name = "BLabelDKP"
        Me.BLabelDKP.Padding = New System.Windows.Forms.Padding(10)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class

End Namespace
