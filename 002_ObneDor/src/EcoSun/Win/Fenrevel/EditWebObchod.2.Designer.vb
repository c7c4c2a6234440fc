Namespace EcoSun.Win.Fenrevel
Partial Class EditWebObchod
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditWebObchod))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonNastavCenyBase = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonNastavenieExportu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditParametreClickEshop = New ObneDor.Fw.Win.bButtonEdit()
        Me.BCheckEditObjNenajdenaPolBodkova = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNerozpisovatStavyPoSkladoch = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportovatSkupinoveKartyAkoVarianty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNegenerovatPrevadzky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPocetObjednavokNaJedenRequest = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditObjTestovaciMod = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BImageComboBoxEditExportovanieKategorie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BRadioGroupObjKrajina = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditExportStavovObjExportovatPoZmeneStavu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditExportKarietIbaZmenene = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditKartyIdSkladuEshopu = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditRozdelitPodlaStavovCp = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditDalsieSkladyCp = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditCpImpSklad = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditCpImpTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BCheckEditExportKarietExportovatIbaStavy = New ObneDor.Fw.Win.bCheckEdit()
        Me.LookUpEditDphSadzbaZnizena = New LookUpEditDphSadzba()
        Me.LookUpEditDphSadzbaZakladna = New LookUpEditDphSadzba()
        Me.BCheckEditExportovanymTagomZobrazitPopis = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnExportovaneTagy = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditPoOdoslaniOdstranXml = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditObjednavkyLinkNaStiahnutieXML = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditRozdelitPodlaStavov = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditKCisloPreZlavu = New ObneDor.Fw.Win.bButtonEditEx()
        Me.BCheckEditVyradit = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoFTP = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditKartyExpOdberatelskeCenyAjZlavy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKartyExpOdberatelskeCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNezhodaMail = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditGenerovatPrazdneTagy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKartyPoSkladoch = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditObjImpSklad = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObjImpTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckedComboBoxEditKartyExpCenySklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditKartyExpCenyNeprihlaseny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckedComboBoxEditKartyExpCeny = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckEditKartyExpObrazky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditKartyExpCennik = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckedComboBoxEditKartyExpSklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BImageComboBoxEditKartyExpCena = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BButtonEditKartyExpAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditDruh = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditVarianty = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditGenerovatPrevadzky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditDalsieSklady = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditKartyExportovatPlatne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditObjTypDoklSkParagon = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObjTypDoklSkPrevod = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObjTypDoklSkDobierka = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObjTypDoklEuOssCod = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObjTypDoklEuOssPrevod = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObjTypDoklEuNoVatCod = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObjTypDoklEuNoVatPrevod = New ObneDor.Fw.Win.bLookUpEdit()
        Me.layKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTabbedGroupObchody = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroupKartyExp = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemCennik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemSklady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemCeny = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKartyObrazky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCenyNeprihlaseny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCenySklady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPoSkladoch = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKartyExpOdberatelskeCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKartyExpOdberatelskeCenyAjZlavy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layVarianty = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportovaneTagy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDphSadzbaZakladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySadzbaDphZnizena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportovaneTagyVratanePopisu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportKarietExportovatIbaStavy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemExportovatPlatne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKartyIdSkladuEshopu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKartyIbaZmenene = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layExportovanieKategorie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportovatSkupinoveKartyAkoVarianty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNerozpisovatStavyPoSkladoch = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditExportKarietExportovatIbaStavyLayout = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupObjednavkyImp = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemObjImpTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObjImpSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObjZalozitNovuOrgAkRozdielnyEmail = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCisloNeskladovejKartyPrePolozkuZlavy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDalsieSklady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObjednavkyLinkNaStiahnutieXML = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObjTypDoklSkParagon = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObjTypDoklSkPrevod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObjTypDoklSkDobierka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObjTypDoklEuOssCod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObjTypDoklEuOssPrevod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObjTypDoklEuNoVatCod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObjTypDoklEuNoVatPrevod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layObjKrajina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layTestovaciMod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layPocetObjednavokNaJedenRequest = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemObjNenajdenaPolBodkova = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupOrganizacie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layGenerovatPrevadzky = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlGroupCenovePonuky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupStavyObj = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layExportStavovObjExportovatPoZmeneStavu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKartyExpAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemTyp1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layGenerovatPrazdneTagy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layFTP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVyradit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layOdstranLokalneXmlPoOdoslani = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditObjImpTypDokladuPO = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlItemObjImpTypDokladuPO = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BButtonEditParametreClickEshop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditObjNenajdenaPolBodkova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNerozpisovatStavyPoSkladoch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNegenerovatPrevadzky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetObjednavokNaJedenRequest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditObjTestovaciMod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditExportovanieKategorie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupObjKrajina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportStavovObjExportovatPoZmeneStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportKarietIbaZmenene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKartyIdSkladuEshopu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozdelitPodlaStavovCp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDalsieSkladyCp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditCpImpSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditCpImpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportKarietExportovatIbaStavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditDphSadzbaZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditDphSadzbaZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovanymTagomZobrazitPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPoOdoslaniOdstranXml.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObjednavkyLinkNaStiahnutieXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozdelitPodlaStavov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditKCisloPreZlavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyradit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoFTP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKartyExpOdberatelskeCenyAjZlavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKartyExpOdberatelskeCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezhodaMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenerovatPrazdneTagy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKartyPoSkladoch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjImpSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjImpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditKartyExpCenySklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditKartyExpCenyNeprihlaseny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditKartyExpCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKartyExpObrazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKartyExpCennik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditKartyExpSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKartyExpCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditKartyExpAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVarianty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenerovatPrevadzky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDalsieSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKartyExportovatPlatne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjTypDoklSkParagon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjTypDoklSkPrevod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjTypDoklSkDobierka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjTypDoklEuOssCod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjTypDoklEuOssPrevod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjTypDoklEuNoVatCod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjTypDoklEuNoVatPrevod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroupObchody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupKartyExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCennik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartyObrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCenyNeprihlaseny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCenySklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoSkladoch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartyExpOdberatelskeCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartyExpOdberatelskeCenyAjZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVarianty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovaneTagy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDphSadzbaZakladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySadzbaDphZnizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovaneTagyVratanePopisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportKarietExportovatIbaStavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemExportovatPlatne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKartyIdSkladuEshopu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKartyIbaZmenene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovanieKategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportovatSkupinoveKartyAkoVarianty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNerozpisovatStavyPoSkladoch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportKarietExportovatIbaStavyLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupObjednavkyImp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjImpTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjImpSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjZalozitNovuOrgAkRozdielnyEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloNeskladovejKartyPrePolozkuZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDalsieSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjednavkyLinkNaStiahnutieXML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjTypDoklSkParagon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjTypDoklSkPrevod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjTypDoklSkDobierka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjTypDoklEuOssCod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjTypDoklEuOssPrevod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjTypDoklEuNoVatCod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjTypDoklEuNoVatPrevod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjKrajina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTestovaciMod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPocetObjednavokNaJedenRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjNenajdenaPolBodkova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGenerovatPrevadzky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupCenovePonuky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupStavyObj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportStavovObjExportovatPoZmeneStavu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartyExpAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTyp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGenerovatPrazdneTagy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVyradit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOdstranLokalneXmlPoOdoslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObjImpTypDokladuPO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjImpTypDokladuPO, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 594)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(685, 18)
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
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditObjImpTypDokladuPO)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonNastavCenyBase)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonNastavenieExportu)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditParametreClickEshop)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditObjNenajdenaPolBodkova)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNerozpisovatStavyPoSkladoch)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportovatSkupinoveKartyAkoVarianty)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNegenerovatPrevadzky)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPocetObjednavokNaJedenRequest)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditObjTestovaciMod)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditExportovanieKategorie)
        Me.BLayoutControlMain.Controls.Add(Me.BRadioGroupObjKrajina)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportStavovObjExportovatPoZmeneStavu)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportKarietIbaZmenene)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKartyIdSkladuEshopu)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditRozdelitPodlaStavovCp)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDalsieSkladyCp)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditCpImpSklad)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditCpImpTypDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BLabel1)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportKarietExportovatIbaStavy)
        Me.BLayoutControlMain.Controls.Add(Me.LookUpEditDphSadzbaZnizena)
        Me.BLayoutControlMain.Controls.Add(Me.LookUpEditDphSadzbaZakladna)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditExportovanymTagomZobrazitPopis)
        Me.BLayoutControlMain.Controls.Add(Me.btnExportovaneTagy)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPoOdoslaniOdstranXml)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditObjednavkyLinkNaStiahnutieXML)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditRozdelitPodlaStavov)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditKCisloPreZlavu)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVyradit)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXnoFTP)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKartyExpOdberatelskeCenyAjZlavy)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKartyExpOdberatelskeCeny)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNezhodaMail)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditGenerovatPrazdneTagy)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKartyPoSkladoch)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditObjImpSklad)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditObjImpTypDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditKartyExpCenySklady)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditKartyExpCenyNeprihlaseny)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditKartyExpCeny)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKartyExpObrazky)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKartyExpCennik)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditKartyExpSklady)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditKartyExpCena)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditKartyExpAdresar)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditDruh)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditVarianty)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditGenerovatPrevadzky)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDalsieSklady)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKartyExportovatPlatne)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditObjTypDoklSkParagon)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditObjTypDoklSkPrevod)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditObjTypDoklSkDobierka)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditObjTypDoklEuOssCod)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditObjTypDoklEuOssPrevod)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditObjTypDoklEuNoVatCod)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditObjTypDoklEuNoVatPrevod)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny})
        Me.BLayoutControlMain.LayoutVersion = "7"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(568, 187, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(685, 570)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonNastavCenyBase
        '
        Me.BSimpleButtonNastavCenyBase.EnterIndex = 0
        Me.BSimpleButtonNastavCenyBase.EnterMoveNextControl = False
        Me.BSimpleButtonNastavCenyBase.EnterStop = False
        Me.BSimpleButtonNastavCenyBase.Location = New System.Drawing.Point(485, 451)
        Me.BSimpleButtonNastavCenyBase.Name = "BSimpleButtonNastavCenyBase"
        Me.BSimpleButtonNastavCenyBase.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNastavCenyBase.Size = New System.Drawing.Size(159, 22)
        Me.BSimpleButtonNastavCenyBase.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonNastavCenyBase.TabIndex = 103
        Me.BSimpleButtonNastavCenyBase.Text = "Nastav Ceny Base"
        '
        'BSimpleButtonNastavenieExportu
        '
        Me.BSimpleButtonNastavenieExportu.EnterIndex = 0
        Me.BSimpleButtonNastavenieExportu.EnterMoveNextControl = False
        Me.BSimpleButtonNastavenieExportu.EnterStop = False
        Me.BSimpleButtonNastavenieExportu.Location = New System.Drawing.Point(322, 451)
        Me.BSimpleButtonNastavenieExportu.Name = "BSimpleButtonNastavenieExportu"
        Me.BSimpleButtonNastavenieExportu.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNastavenieExportu.Size = New System.Drawing.Size(159, 22)
        Me.BSimpleButtonNastavenieExportu.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonNastavenieExportu.TabIndex = 102
        Me.BSimpleButtonNastavenieExportu.Text = "Nastav Textové polia BASE"
        '
        'BButtonEditParametreClickEshop
        '
        Me.BButtonEditParametreClickEshop.EnterIndex = 0
        Me.BButtonEditParametreClickEshop.EnterStop = False
        Me.BButtonEditParametreClickEshop.HodnotaAutomatickyPamatat = False
        Me.BButtonEditParametreClickEshop.Location = New System.Drawing.Point(455, 482)
        Me.BButtonEditParametreClickEshop.MenuManager = Me.BarManagerEdit
        Me.BButtonEditParametreClickEshop.Name = "BButtonEditParametreClickEshop"
        Me.BButtonEditParametreClickEshop.NoUpAndDown = True
        Me.BButtonEditParametreClickEshop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditParametreClickEshop.Size = New System.Drawing.Size(189, 20)
        Me.BButtonEditParametreClickEshop.StyleController = Me.BLayoutControlMain
        Me.BButtonEditParametreClickEshop.TabIndex = 101
        '
        'BCheckEditObjNenajdenaPolBodkova
        '
        Me.BCheckEditObjNenajdenaPolBodkova.EnterIndex = 0
        Me.BCheckEditObjNenajdenaPolBodkova.EnterStop = False
        Me.BCheckEditObjNenajdenaPolBodkova.HodnotaAutomatickyPamatat = False
        Me.BCheckEditObjNenajdenaPolBodkova.Location = New System.Drawing.Point(24, 304)
        Me.BCheckEditObjNenajdenaPolBodkova.MenuManager = Me.BarManagerEdit
        Me.BCheckEditObjNenajdenaPolBodkova.Name = "BCheckEditObjNenajdenaPolBodkova"
        Me.BCheckEditObjNenajdenaPolBodkova.Properties.Caption = "Nenájdenú položku priradiť na bodkovú neskladovú kartu"
        Me.BCheckEditObjNenajdenaPolBodkova.Size = New System.Drawing.Size(620, 20)
        Me.BCheckEditObjNenajdenaPolBodkova.StyleController = Me.BLayoutControlMain
        Me.BCheckEditObjNenajdenaPolBodkova.TabIndex = 100
        '
        'BCheckEditNerozpisovatStavyPoSkladoch
        '
        Me.BCheckEditNerozpisovatStavyPoSkladoch.EnterIndex = 0
        Me.BCheckEditNerozpisovatStavyPoSkladoch.EnterStop = False
        Me.BCheckEditNerozpisovatStavyPoSkladoch.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNerozpisovatStavyPoSkladoch.Location = New System.Drawing.Point(322, 427)
        Me.BCheckEditNerozpisovatStavyPoSkladoch.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNerozpisovatStavyPoSkladoch.Name = "BCheckEditNerozpisovatStavyPoSkladoch"
        Me.BCheckEditNerozpisovatStavyPoSkladoch.Properties.Caption = "Nerozpisovať stavy po skladoch ale zosumovať ich do jedného"
        Me.BCheckEditNerozpisovatStavyPoSkladoch.Size = New System.Drawing.Size(322, 20)
        Me.BCheckEditNerozpisovatStavyPoSkladoch.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNerozpisovatStavyPoSkladoch.TabIndex = 99
        '
        'BCheckEditExportovatSkupinoveKartyAkoVarianty
        '
        Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.EnterIndex = 0
        Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.EnterStop = False
        Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.HodnotaAutomatickyPamatat = False
        Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.Location = New System.Drawing.Point(322, 403)
        Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.MenuManager = Me.BarManagerEdit
        Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.Name = "BCheckEditExportovatSkupinoveKartyAkoVarianty"
        Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.Properties.Caption = "Exportovať skupinové karty ako varianty"
        Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.Size = New System.Drawing.Size(322, 20)
        Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.StyleController = Me.BLayoutControlMain
        Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.TabIndex = 98
        '
        'BCheckEditNegenerovatPrevadzky
        '
        Me.BCheckEditNegenerovatPrevadzky.EnterIndex = 0
        Me.BCheckEditNegenerovatPrevadzky.EnterStop = False
        Me.BCheckEditNegenerovatPrevadzky.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNegenerovatPrevadzky.Location = New System.Drawing.Point(474, 108)
        Me.BCheckEditNegenerovatPrevadzky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNegenerovatPrevadzky.Name = "BCheckEditNegenerovatPrevadzky"
        Me.BCheckEditNegenerovatPrevadzky.Properties.Caption = "Negenerovať tag <PREVADZKY>"
        Me.BCheckEditNegenerovatPrevadzky.Size = New System.Drawing.Size(182, 20)
        Me.BCheckEditNegenerovatPrevadzky.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNegenerovatPrevadzky.TabIndex = 97
        Me.BCheckEditNegenerovatPrevadzky.ToolTip = "Ak je voľba zapnutá, nezobrazí sa tag <PREVADZKY> ale iba tag <PREVADZKA> - pre s" &
    "právny importu do Podisu"
        '
        'BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny
        '
        Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.EnterIndex = 0
        Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.EnterStop = False
        Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.Location = New System.Drawing.Point(24, 494)
        Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.Name = "BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny"
        Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.Properties.Caption = "Do tagu ""CATEGORY"" exportovať strom multikategórií namiesto názvu skupiny"
        Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.Size = New System.Drawing.Size(637, 20)
        Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.StyleController = Me.BLayoutControlMain
        Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.TabIndex = 91
        '
        'BCalcEditPocetObjednavokNaJedenRequest
        '
        Me.BCalcEditPocetObjednavokNaJedenRequest.EnterIndex = 0
        Me.BCalcEditPocetObjednavokNaJedenRequest.EnterStop = False
        Me.BCalcEditPocetObjednavokNaJedenRequest.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetObjednavokNaJedenRequest.Location = New System.Drawing.Point(200, 506)
        Me.BCalcEditPocetObjednavokNaJedenRequest.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetObjednavokNaJedenRequest.Name = "BCalcEditPocetObjednavokNaJedenRequest"
        Me.BCalcEditPocetObjednavokNaJedenRequest.NemenitDisabledColor = False
        Me.BCalcEditPocetObjednavokNaJedenRequest.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetObjednavokNaJedenRequest.NezobrazovatNulu = False
        Me.BCalcEditPocetObjednavokNaJedenRequest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditPocetObjednavokNaJedenRequest.Size = New System.Drawing.Size(66, 20)
        Me.BCalcEditPocetObjednavokNaJedenRequest.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPocetObjednavokNaJedenRequest.TabIndex = 96
        Me.BCalcEditPocetObjednavokNaJedenRequest.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditObjTestovaciMod
        '
        Me.BCheckEditObjTestovaciMod.EnterIndex = 0
        Me.BCheckEditObjTestovaciMod.EnterStop = False
        Me.BCheckEditObjTestovaciMod.HodnotaAutomatickyPamatat = False
        Me.BCheckEditObjTestovaciMod.Location = New System.Drawing.Point(24, 482)
        Me.BCheckEditObjTestovaciMod.MenuManager = Me.BarManagerEdit
        Me.BCheckEditObjTestovaciMod.Name = "BCheckEditObjTestovaciMod"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
End Namespace
