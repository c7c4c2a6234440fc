Partial Class parPeriferiaDorraTix
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPeriferiaDorraTix))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditDokladyExportNeskladove = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZoznamyAktualizovatSklad = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutomatikaExport = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonNastaveniaKopia = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditKontrolaViacZariadeni = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckedComboBoxEditExportCiselniky = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckEditKumulovatDalsieMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonTypyDokladov = New ObneDor.Fw.Win.bSimpleButton()
        Me.BImageComboBoxEditKluc = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckedComboBoxEditSklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BImageComboBoxEditKartyVP2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditKartyVP1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditObjTypDokladuPFa = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrijemTypDokladuFa = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVydajTypDokladuFa = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditObjSklad = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BImageComboBoxEditCena = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPrevVPP3 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPrevVPP2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPrevVPP1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPrevVPH2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPrevVPH1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditPrevTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BImageComboBoxEditInvVPP3 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditInvVPP2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditInvVPP1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditInvVPH2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditInvVPH1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditInvTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BImageComboBoxEditObjVPP3 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditObjVPP2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditObjVPP1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditObjVPH2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditObjVPH1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPrijemVPP3 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPrijemVPP2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPrijemVPP1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPrijemVPH2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPrijemVPH1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditVydajVPP3 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditVydajVPP2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditVydajVPP1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditVydajVPH2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditVydajVPH1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditKumulovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutomatika = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditObjTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditPrijemTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditVydajTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemVydaj = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemAutomatika = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVydajTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVydajVPP3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVydajVPH1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVydajVPP1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemVydajPolia = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemVydajVPH2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVydajVPP2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPrijem = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPrijemTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemPrijemPolia = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPrijemVPH1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrijemVPH2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrijemVPP1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrijemVPP2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrijemVPP3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemObj = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemObjTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPoliaObj = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemObjVPH1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObjVPP1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObjVPP3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObjVPH2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObjVPP2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemInv = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemInvTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemInvVPH1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemInvVPP1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemInvVPP3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem22 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPoliaInv = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemInvVPH2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemInvVPP2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem23 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem24 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem25 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPrev = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemPrevTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrevVPH1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrevVPH2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrevVPP1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrevVPP2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrevVPP3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemPoliaPrev = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem27 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem28 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem26 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem30 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem29 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem31 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVydajTypDokladuFa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrijemTypDokladuFa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemObjTypDokladuPFa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObjSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem33 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemExport = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemKartyVP1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemExportKarty = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem35 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem34 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem36 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKartyVP2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSklady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem37 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem38 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKluc = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKumulovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKumulovatDalsieMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemExportCiselniky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemRestart = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemKontrolaViacZariadeni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem39 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemFunkcie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem40 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTypyDokladov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNastaveniaKopia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem41 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemAutomatikaExport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZoznamyAktualizovatSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDokladyExportNeskladove = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditDokladyExportNeskladove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZoznamyAktualizovatSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutomatikaExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKontrolaViacZariadeni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditExportCiselniky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKumulovatDalsieMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKartyVP2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKartyVP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditObjTypDokladuPFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrijemTypDokladuFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVydajTypDokladuFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrevVPP3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrevVPP2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrevVPP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrevVPH2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrevVPH1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPrevTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditInvVPP3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditInvVPP2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditInvVPP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditInvVPH2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditInvVPH1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditInvTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditObjVPP3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditObjVPP2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditObjVPP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditObjVPH2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditObjVPH1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrijemVPP3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrijemVPP2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrijemVPP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrijemVPH2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrijemVPH1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVydajVPP3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVydajVPP2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVydajVPP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVydajVPH2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVydajVPH1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKumulovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutomatika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPrijemTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVydajTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVydaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAutomatika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVydajTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVydajVPP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVydajVPH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVydajVPP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVydajPolia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVydajVPH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVydajVPP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPrijem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrijemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPrijemPolia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrijemVPH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrijemVPH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrijemVPP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrijemVPP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrijemVPP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemObj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPoliaObj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjVPH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjVPP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjVPP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjVPH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjVPP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemInvTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemInvVPH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemInvVPP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemInvVPP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPoliaInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemInvVPH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemInvVPP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrevTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrevVPH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrevVPH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrevVPP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrevVPP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrevVPP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPoliaPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVydajTypDokladuFa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrijemTypDokladuFa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjTypDokladuPFa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartyVP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemExportKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartyVP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKluc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKumulovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKumulovatDalsieMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemExportCiselniky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemRestart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKontrolaViacZariadeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemFunkcie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypyDokladov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNastaveniaKopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAutomatikaExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZoznamyAktualizovatSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDokladyExportNeskladove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDokladyExportNeskladove)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZoznamyAktualizovatSklad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAutomatikaExport)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNastaveniaKopia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKontrolaViacZariadeni)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditExportCiselniky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKumulovatDalsieMJ)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTypyDokladov)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKluc)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSklady)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKartyVP2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKartyVP1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditObjTypDokladuPFa)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrijemTypDokladuFa)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVydajTypDokladuFa)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObjSklad)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCena)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrevVPP3)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrevVPP2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrevVPP1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrevVPH2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrevVPH1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPrevTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditInvVPP3)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditInvVPP2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditInvVPP1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditInvVPH2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditInvVPH1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditInvTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditObjVPP3)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditObjVPP2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditObjVPP1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditObjVPH2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditObjVPH1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrijemVPP3)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrijemVPP2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrijemVPP1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrijemVPH2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrijemVPH1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditVydajVPP3)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditVydajVPP2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditVydajVPP1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditVydajVPH2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditVydajVPH1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKumulovat)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAutomatika)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObjTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPrijemTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVydajTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresar)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(899, 284, 345, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditDokladyExportNeskladove
        '
        Me.BCheckEditDokladyExportNeskladove.EnterIndex = 0
        Me.BCheckEditDokladyExportNeskladove.EnterStop = False
        Me.BCheckEditDokladyExportNeskladove.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDokladyExportNeskladove, "BCheckEditDokladyExportNeskladove")
        Me.BCheckEditDokladyExportNeskladove.Name = "BCheckEditDokladyExportNeskladove"
        Me.BCheckEditDokladyExportNeskladove.Properties.Caption = resources.GetString("BCheckEditDokladyExportNeskladove.Properties.Caption")
        Me.BCheckEditDokladyExportNeskladove.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZoznamyAktualizovatSklad
        '
        Me.BCheckEditZoznamyAktualizovatSklad.EnterIndex = 0
        Me.BCheckEditZoznamyAktualizovatSklad.EnterStop = False
        Me.BCheckEditZoznamyAktualizovatSklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZoznamyAktualizovatSklad, "BCheckEditZoznamyAktualizovatSklad")
        Me.BCheckEditZoznamyAktualizovatSklad.Name = "BCheckEditZoznamyAktualizovatSklad"
        Me.BCheckEditZoznamyAktualizovatSklad.Properties.Caption = resources.GetString("BCheckEditZoznamyAktualizovatSklad.Properties.Caption")
        Me.BCheckEditZoznamyAktualizovatSklad.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAutomatikaExport
        '
        Me.BCheckEditAutomatikaExport.EnterIndex = 0
        Me.BCheckEditAutomatikaExport.EnterStop = False
        Me.BCheckEditAutomatikaExport.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutomatikaExport, "BCheckEditAutomatikaExport")
        Me.BCheckEditAutomatikaExport.Name = "BCheckEditAutomatikaExport"
        Me.BCheckEditAutomatikaExport.Properties.Caption = resources.GetString("BCheckEditAutomatikaExport.Properties.Caption")
        Me.BCheckEditAutomatikaExport.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonNastaveniaKopia
        '
        Me.BSimpleButtonNastaveniaKopia.EnterIndex = 0
        Me.BSimpleButtonNastaveniaKopia.EnterMoveNextControl = False
        Me.BSimpleButtonNastaveniaKopia.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonNastaveniaKopia, "BSimpleButtonNastaveniaKopia")
        Me.BSimpleButtonNastaveniaKopia.Name = "BSimpleButtonNastaveniaKopia"
        Me.BSimpleButtonNastaveniaKopia.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNastaveniaKopia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKontrolaViacZariadeni
        '
        Me.BCheckEditKontrolaViacZariadeni.EnterIndex = 0
        Me.BCheckEditKontrolaViacZariadeni.EnterStop = False
        Me.BCheckEditKontrolaViacZariadeni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKontrolaViacZariadeni, "BCheckEditKontrolaViacZariadeni")
        Me.BCheckEditKontrolaViacZariadeni.Name = "BCheckEditKontrolaViacZariadeni"
        Me.BCheckEditKontrolaViacZariadeni.Properties.Caption = resources.GetString("BCheckEditKontrolaViacZariadeni.Properties.Caption")
        Me.BCheckEditKontrolaViacZariadeni.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditExportCiselniky
        '
        resources.ApplyResources(Me.BCheckedComboBoxEditExportCiselniky, "BCheckedComboBoxEditExportCiselniky")
        Me.BCheckedComboBoxEditExportCiselniky.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditExportCiselniky.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditExportCiselniky.Name = "BCheckedComboBoxEditExportCiselniky"
        Me.BCheckedComboBoxEditExportCiselniky.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditExportCiselniky.NoUpAndDown = False
        Me.BCheckedComboBoxEditExportCiselniky.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditExportCiselniky.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditExportCiselniky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditExportCiselniky.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditExportCiselniky.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Items"), resources.GetString("BCheckedComboBoxEditExportCiselniky.Properties.Items1")), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Items2"), resources.GetString("BCheckedComboBoxEditExportCiselniky.Properties.Items3")), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Items4"), resources.GetString("BCheckedComboBoxEditExportCiselniky.Properties.Items5")), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Items6"), resources.GetString("BCheckedComboBoxEditExportCiselniky.Properties.Items7")), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Items8"), resources.GetString("BCheckedComboBoxEditExportCiselniky.Properties.Items9")), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Items10"), resources.GetString("BCheckedComboBoxEditExportCiselniky.Properties.Items11")), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Items12"), resources.GetString("BCheckedComboBoxEditExportCiselniky.Properties.Items13")), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Items14"), resources.GetString("BCheckedComboBoxEditExportCiselniky.Properties.Items15")), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Items16"), resources.GetString("BCheckedComboBoxEditExportCiselniky.Properties.Items17")), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Items18"), resources.GetString("BCheckedComboBoxEditExportCiselniky.Properties.Items19")), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(resources.GetObject("BCheckedComboBoxEditExportCiselniky.Properties.Items20"), resources.GetString("BCheckedComboBoxEditExportCiselniky.Properties.Items21"))})
        Me.BCheckedComboBoxEditExportCiselniky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKumulovatDalsieMJ
        '
        Me.BCheckEditKumulovatDalsieMJ.EnterIndex = 0
        Me.BCheckEditKumulovatDalsieMJ.EnterStop = False
        Me.BCheckEditKumulovatDalsieMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKumulovatDalsieMJ, "BCheckEditKumulovatDalsieMJ")
        Me.BCheckEditKumulovatDalsieMJ.Name = "BCheckEditKumulovatDalsieMJ"
        Me.BCheckEditKumulovatDalsieMJ.Properties.Caption = resources.GetString("BCheckEditKumulovatDalsieMJ.Properties.Caption")
        Me.BCheckEditKumulovatDalsieMJ.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonTypyDokladov
        '
        Me.BSimpleButtonTypyDokladov.EnterIndex = 0
        Me.BSimpleButtonTypyDokladov.EnterMoveNextControl = False
        Me.BSimpleButtonTypyDokladov.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTypyDokladov, "BSimpleButtonTypyDokladov")
        Me.BSimpleButtonTypyDokladov.Name = "BSimpleButtonTypyDokladov"
        Me.BSimpleButtonTypyDokladov.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTypyDokladov.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditKluc
        '
        Me.BImageComboBoxEditKluc.EnterIndex = 0
        Me.BImageComboBoxEditKluc.EnterStop = False
        Me.BImageComboBoxEditKluc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKluc, "BImageComboBoxEditKluc")
        Me.BImageComboBoxEditKluc.Name = "BImageComboBoxEditKluc"
        Me.BImageComboBoxEditKluc.NoUpAndDown = True
        Me.BImageComboBoxEditKluc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKluc.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKluc.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditSklady
        '
        Me.BCheckedComboBoxEditSklady.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditSklady, "BCheckedComboBoxEditSklady")
        Me.BCheckedComboBoxEditSklady.Name = "BCheckedComboBoxEditSklady"
        Me.BCheckedComboBoxEditSklady.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSklady.NoUpAndDown = False
        Me.BCheckedComboBoxEditSklady.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSklady.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSklady.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSklady.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditKartyVP2
        '
        Me.BImageComboBoxEditKartyVP2.EnterIndex = 0
        Me.BImageComboBoxEditKartyVP2.EnterStop = False
        Me.BImageComboBoxEditKartyVP2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKartyVP2, "BImageComboBoxEditKartyVP2")
        Me.BImageComboBoxEditKartyVP2.Name = "BImageComboBoxEditKartyVP2"
        Me.BImageComboBoxEditKartyVP2.NoUpAndDown = True
        Me.BImageComboBoxEditKartyVP2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKartyVP2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKartyVP2.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditKartyVP1
        '
        Me.BImageComboBoxEditKartyVP1.EnterIndex = 0
        Me.BImageComboBoxEditKartyVP1.EnterStop = False
        Me.BImageComboBoxEditKartyVP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKartyVP1, "BImageComboBoxEditKartyVP1")
        Me.BImageComboBoxEditKartyVP1.Name = "BImageComboBoxEditKartyVP1"
        Me.BImageComboBoxEditKartyVP1.NoUpAndDown = True
        Me.BImageComboBoxEditKartyVP1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKartyVP1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKartyVP1.StyleController = Me.BLayoutControl1
        '
        'BCheckEditObjTypDokladuPFa
        '
        Me.BCheckEditObjTypDokladuPFa.EnterIndex = 0
        Me.BCheckEditObjTypDokladuPFa.EnterStop = False
        Me.BCheckEditObjTypDokladuPFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditObjTypDokladuPFa, "BCheckEditObjTypDokladuPFa")
        Me.BCheckEditObjTypDokladuPFa.Name = "BCheckEditObjTypDokladuPFa"
        Me.BCheckEditObjTypDokladuPFa.Properties.Caption = resources.GetString("BCheckEditObjTypDokladuPFa.Properties.Caption")
        Me.BCheckEditObjTypDokladuPFa.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPrijemTypDokladuFa
        '
        Me.BCheckEditPrijemTypDokladuFa.EnterIndex = 0
        Me.BCheckEditPrijemTypDokladuFa.EnterStop = False
        Me.BCheckEditPrijemTypDokladuFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrijemTypDokladuFa, "BCheckEditPrijemTypDokladuFa")
        Me.BCheckEditPrijemTypDokladuFa.Name = "BCheckEditPrijemTypDokladuFa"
        Me.BCheckEditPrijemTypDokladuFa.Properties.Caption = resources.GetString("BCheckEditPrijemTypDokladuFa.Properties.Caption")
        Me.BCheckEditPrijemTypDokladuFa.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVydajTypDokladuFa
        '
        Me.BCheckEditVydajTypDokladuFa.EnterIndex = 0
        Me.BCheckEditVydajTypDokladuFa.EnterStop = False
        Me.BCheckEditVydajTypDokladuFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVydajTypDokladuFa, "BCheckEditVydajTypDokladuFa")
        Me.BCheckEditVydajTypDokladuFa.Name = "BCheckEditVydajTypDokladuFa"
        Me.BCheckEditVydajTypDokladuFa.Properties.Caption = resources.GetString("BCheckEditVydajTypDokladuFa.Properties.Caption")
        Me.BCheckEditVydajTypDokladuFa.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditObjSklad
        '
        Me.BLookUpEditObjSklad.DajLenPrezeranie = False
        Me.BLookUpEditObjSklad.EditValueObject = Nothing
        Me.BLookUpEditObjSklad.EnterIndex = 0
        Me.BLookUpEditObjSklad.EnterStop = False
        Me.BLookUpEditObjSklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditObjSklad, "BLookUpEditObjSklad")
        Me.BLookUpEditObjSklad.Name = "BLookUpEditObjSklad"
        Me.BLookUpEditObjSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObjSklad.NoUpAndDown = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
