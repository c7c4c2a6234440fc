Partial Class parShopTaxIS
    Inherits _parEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopTaxIS))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonZobrazHesloDkp = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditKverkomTypPlatby = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDetailneLogovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditKverkomBankyVerzia2p0 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKverkomBankyVerzia1p3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnVlozitNastaveniaDoRasConfigu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditKverkomLog = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditKverkomTypOverenia = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditKverkomNazovUctu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKverkomIban = New ObneDor.Fw.Win.bTextEdit()
        Me.BSpinEditKverkomTimeout = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckEditZapnutPlatbyQrKod = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnNainstalovatRas = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnJeRasZapnuty = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnVypnutRas = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZapnutRas = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTextPaticka = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTextHlavicka = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditRestPort = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditRestServer = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditVypnutVarovanieInet = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonNastavenieTlaciarne = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdoslatVsetky = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditTimeOut = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditLCDPortCOM = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSimpleButtonTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditPortCOM = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDKP = New ObneDor.Fw.Win.bTextEdit()
        Me.bButtonEditCesta = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditKverkomVystup = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditKverkomVerziaPlatby = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditStandardLog = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCesta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem17 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemOnline = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemDKP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHeslo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPripojenieUSB = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemPortCOM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemPortCOM = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemServisneFunkcie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemTest = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTimeOut = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOdoslatVsetky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemNastavTlaciaren = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVypnutVarovanieInet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPripojenieRAS = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemRestServer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemRestPort = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemLCDPortCOM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZapnutRas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVypnutRas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layJeRasZapnuty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNainstalovatRas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layZapnutPlatbyQrKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKverkomIban = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKverkomNazovUctu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKverkomTimeout = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKverkomTypOverenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKverkomLog = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKverkomVystup = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemPopisCOM = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemPopisDisplay = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem17 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem18 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem19 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKverkomVlozitNastaveniaDoRasConfigu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKverkomVerziaPlatby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKverkomBankyVerzia1p3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKverkomBankyVerzia2p0 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemPayMeLinkDesc = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemPayMeLink = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layDetailneLogovanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKverkomOveritPrijatiePriUzatvarani = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layStandardLog = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemKverkomDocsLink = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKverkomTypPlatby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDkpHesloZobrazBtn = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BLookUpEditKverkomTypPlatby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDetailneLogovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKverkomBankyVerzia2p0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKverkomBankyVerzia1p3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKverkomLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKverkomTypOverenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKverkomNazovUctu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKverkomIban.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditKverkomTimeout.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZapnutPlatbyQrKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditRestPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRestServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVypnutVarovanieInet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditTimeOut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditLCDPortCOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPortCOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDKP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKverkomVystup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKverkomVerziaPlatby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditStandardLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemOnline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDKP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPripojenieUSB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPortCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemPortCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdoslatVsetky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNastavTlaciaren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVypnutVarovanieInet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPripojenieRAS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRestServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRestPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLCDPortCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZapnutRas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVypnutRas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layJeRasZapnuty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNainstalovatRas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZapnutPlatbyQrKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomIban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomNazovUctu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomTypOverenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomVystup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPopisCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPopisDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomVlozitNastaveniaDoRasConfigu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomVerziaPlatby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomBankyVerzia1p3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomBankyVerzia2p0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPayMeLinkDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPayMeLink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDetailneLogovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomOveritPrijatiePriUzatvarani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStandardLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemKverkomDocsLink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKverkomTypPlatby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDkpHesloZobrazBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZobrazHesloDkp)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKverkomTypPlatby)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditDetailneLogovanie)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKverkomBankyVerzia2p0)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKverkomBankyVerzia1p3)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku)
        Me.BLayoutControlMain.Controls.Add(Me.btnVlozitNastaveniaDoRasConfigu)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKverkomLog)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKverkomTypOverenia)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKverkomNazovUctu)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKverkomIban)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditKverkomTimeout)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZapnutPlatbyQrKod)
        Me.BLayoutControlMain.Controls.Add(Me.btnNainstalovatRas)
        Me.BLayoutControlMain.Controls.Add(Me.btnJeRasZapnuty)
        Me.BLayoutControlMain.Controls.Add(Me.btnVypnutRas)
        Me.BLayoutControlMain.Controls.Add(Me.btnZapnutRas)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTextPaticka)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTextHlavicka)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditRestPort)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditRestServer)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVypnutVarovanieInet)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonNastavenieTlaciarne)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOdoslatVsetky)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditTimeOut)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditLCDPortCOM)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTest)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditPortCOM)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditHeslo)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDKP)
        Me.BLayoutControlMain.Controls.Add(Me.bButtonEditCesta)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKverkomVystup)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKverkomVerziaPlatby)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditStandardLog)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1173, 225, 477, 450)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonZobrazHesloDkp
        '
        Me.BSimpleButtonZobrazHesloDkp.EnterIndex = 0
        Me.BSimpleButtonZobrazHesloDkp.EnterMoveNextControl = False
        Me.BSimpleButtonZobrazHesloDkp.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonZobrazHesloDkp, "BSimpleButtonZobrazHesloDkp")
        Me.BSimpleButtonZobrazHesloDkp.Name = "BSimpleButtonZobrazHesloDkp"
        Me.BSimpleButtonZobrazHesloDkp.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZobrazHesloDkp.StyleController = Me.BLayoutControlMain
        '
        'BLookUpEditKverkomTypPlatby
        '
        Me.BLookUpEditKverkomTypPlatby.DajLenPrezeranie = False
        Me.BLookUpEditKverkomTypPlatby.EditValueObject = Nothing
        Me.BLookUpEditKverkomTypPlatby.EnterIndex = 0
        Me.BLookUpEditKverkomTypPlatby.EnterStop = False
        Me.BLookUpEditKverkomTypPlatby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKverkomTypPlatby, "BLookUpEditKverkomTypPlatby")
        Me.BLookUpEditKverkomTypPlatby.Name = "BLookUpEditKverkomTypPlatby"
        Me.BLookUpEditKverkomTypPlatby.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKverkomTypPlatby.NoUpAndDown = True
        Me.BLookUpEditKverkomTypPlatby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKverkomTypPlatby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKverkomTypPlatby.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKverkomTypPlatby.VypniTriBodkyTlacitka = False
        '
        'BCheckEditKverkomOveritPrijatieAjPriUzatvoreni
        '
        Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni.EnterIndex = 0
        Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni.EnterStop = False
        Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni, "BCheckEditKverkomOveritPrijatieAjPriUzatvoreni")
        Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni.Name = "BCheckEditKverkomOveritPrijatieAjPriUzatvoreni"
        Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni.Properties.Caption = resources.GetString("BCheckEditKverkomOveritPrijatieAjPriUzatvoreni.Properties.Caption")
        Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditDetailneLogovanie
        '
        Me.BCheckEditDetailneLogovanie.EnterIndex = 0
        Me.BCheckEditDetailneLogovanie.EnterStop = False
        Me.BCheckEditDetailneLogovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDetailneLogovanie, "BCheckEditDetailneLogovanie")
        Me.BCheckEditDetailneLogovanie.Name = "BCheckEditDetailneLogovanie"
        Me.BCheckEditDetailneLogovanie.Properties.Caption = resources.GetString("BCheckEditDetailneLogovanie.Properties.Caption")
        Me.BCheckEditDetailneLogovanie.StyleController = Me.BLayoutControlMain
        '
        'BTextEditKverkomBankyVerzia2p0
        '
        Me.BTextEditKverkomBankyVerzia2p0.EnterIndex = 0
        Me.BTextEditKverkomBankyVerzia2p0.EnterStop = False
        Me.BTextEditKverkomBankyVerzia2p0.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKverkomBankyVerzia2p0, "BTextEditKverkomBankyVerzia2p0")
        Me.BTextEditKverkomBankyVerzia2p0.Name = "BTextEditKverkomBankyVerzia2p0"
        Me.BTextEditKverkomBankyVerzia2p0.NoUpAndDown = True
        Me.BTextEditKverkomBankyVerzia2p0.ReadOnlyKeepNormalColors = True
        Me.BTextEditKverkomBankyVerzia2p0.StyleController = Me.BLayoutControlMain
        '
        'BTextEditKverkomBankyVerzia1p3
        '
        Me.BTextEditKverkomBankyVerzia1p3.EnterIndex = 0
        Me.BTextEditKverkomBankyVerzia1p3.EnterStop = False
        Me.BTextEditKverkomBankyVerzia1p3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKverkomBankyVerzia1p3, "BTextEditKverkomBankyVerzia1p3")
        Me.BTextEditKverkomBankyVerzia1p3.Name = "BTextEditKverkomBankyVerzia1p3"
        Me.BTextEditKverkomBankyVerzia1p3.NoUpAndDown = True
        Me.BTextEditKverkomBankyVerzia1p3.ReadOnlyKeepNormalColors = True
        Me.BTextEditKverkomBankyVerzia1p3.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku
        '
        Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.EnterIndex = 0
        Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.EnterStop = False
        Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku, "BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku")
        Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.Name = "BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku"
        Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.Properties.Caption = resources.GetString("BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.Properties.Caption")
        Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.StyleController = Me.BLayoutControlMain
        '
        'btnVlozitNastaveniaDoRasConfigu
        '
        Me.btnVlozitNastaveniaDoRasConfigu.EnterIndex = 0
        Me.btnVlozitNastaveniaDoRasConfigu.EnterMoveNextControl = False
        Me.btnVlozitNastaveniaDoRasConfigu.EnterStop = False
        resources.ApplyResources(Me.btnVlozitNastaveniaDoRasConfigu, "btnVlozitNastaveniaDoRasConfigu")
        Me.btnVlozitNastaveniaDoRasConfigu.Name = "btnVlozitNastaveniaDoRasConfigu"
        Me.btnVlozitNastaveniaDoRasConfigu.PaintDisabledAsEnabled = False
        Me.btnVlozitNastaveniaDoRasConfigu.StyleController = Me.BLayoutControlMain
        '
        'BTextEditKverkomLog
        '
        Me.BTextEditKverkomLog.EnterIndex = 0
        Me.BTextEditKverkomLog.EnterStop = False
        Me.BTextEditKverkomLog.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKverkomLog, "BTextEditKverkomLog")
        Me.BTextEditKverkomLog.Name = "BTextEditKverkomLog"
        Me.BTextEditKverkomLog.NoUpAndDown = True
        Me.BTextEditKverkomLog.Properties.ReadOnly = True
        Me.BTextEditKverkomLog.ReadOnlyKeepNormalColors = True
        Me.BTextEditKverkomLog.StyleController = Me.BLayoutControlMain
        '
        'BLookUpEditKverkomTypOverenia
        '
        Me.BLookUpEditKverkomTypOverenia.DajLenPrezeranie = False
        Me.BLookUpEditKverkomTypOverenia.EditValueObject = Nothing
        Me.BLookUpEditKverkomTypOverenia.EnterIndex = 0
        Me.BLookUpEditKverkomTypOverenia.EnterStop = False
        Me.BLookUpEditKverkomTypOverenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKverkomTypOverenia, "BLookUpEditKverkomTypOverenia")
        Me.BLookUpEditKverkomTypOverenia.Name = "BLookUpEditKverkomTypOverenia"
        Me.BLookUpEditKverkomTypOverenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKverkomTypOverenia.NoUpAndDown = True
        Me.BLookUpEditKverkomTypOverenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKverkomTypOverenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKverkomTypOverenia.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKverkomTypOverenia.VypniTriBodkyTlacitka = False
        '
        'BTextEditKverkomNazovUctu
        '
        Me.BTextEditKverkomNazovUctu.EnterIndex = 0
        Me.BTextEditKverkomNazovUctu.EnterStop = False
        Me.BTextEditKverkomNazovUctu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKverkomNazovUctu, "BTextEditKverkomNazovUctu")
        Me.BTextEditKverkomNazovUctu.Name = "BTextEditKverkomNazovUctu"
        Me.BTextEditKverkomNazovUctu.NoUpAndDown = True
        Me.BTextEditKverkomNazovUctu.ReadOnlyKeepNormalColors = True
        Me.BTextEditKverkomNazovUctu.StyleController = Me.BLayoutControlMain
        '
        'BTextEditKverkomIban
        '
        Me.BTextEditKverkomIban.EnterIndex = 0
        Me.BTextEditKverkomIban.EnterStop = False
        Me.BTextEditKverkomIban.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKverkomIban, "BTextEditKverkomIban")
        Me.BTextEditKverkomIban.Name = "BTextEditKverkomIban"
        Me.BTextEditKverkomIban.NoUpAndDown = True
        Me.BTextEditKverkomIban.ReadOnlyKeepNormalColors = True
        Me.BTextEditKverkomIban.StyleController = Me.BLayoutControlMain
        '
        'BSpinEditKverkomTimeout
        '
        resources.ApplyResources(Me.BSpinEditKverkomTimeout, "BSpinEditKverkomTimeout")
        Me.BSpinEditKverkomTimeout.Name = "BSpinEditKverkomTimeout"
        Me.BSpinEditKverkomTimeout.NoUpAndDown = True
        Me.BSpinEditKverkomTimeout.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditKverkomTimeout.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditKverkomTimeout.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditZapnutPlatbyQrKod
        '
        Me.BCheckEditZapnutPlatbyQrKod.EnterIndex = 0
        Me.BCheckEditZapnutPlatbyQrKod.EnterStop = False
        Me.BCheckEditZapnutPlatbyQrKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZapnutPlatbyQrKod, "BCheckEditZapnutPlatbyQrKod")
        Me.BCheckEditZapnutPlatbyQrKod.Name = "BCheckEditZapnutPlatbyQrKod"
        Me.BCheckEditZapnutPlatbyQrKod.Properties.Caption = resources.GetString("BCheckEditZapnutPlatbyQrKod.Properties.Caption")
        Me.BCheckEditZapnutPlatbyQrKod.StyleController = Me.BLayoutControlMain
        '
        'btnNainstalovatRas
        '
        Me.btnNainstalovatRas.EnterIndex = 0
        Me.btnNainstalovatRas.EnterMoveNextControl = False
        Me.btnNainstalovatRas.EnterStop = False
        resources.ApplyResources(Me.btnNainstalovatRas, "btnNainstalovatRas")
        Me.btnNainstalovatRas.Name = "btnNainstalovatRas"
        Me.btnNainstalovatRas.PaintDisabledAsEnabled = False
        Me.btnNainstalovatRas.StyleController = Me.BLayoutControlMain
        '
        'btnJeRasZapnuty
        '
        Me.btnJeRasZapnuty.EnterIndex = 0
        Me.btnJeRasZapnuty.EnterMoveNextControl = False
        Me.btnJeRasZapnuty.EnterStop = False
        resources.ApplyResources(Me.btnJeRasZapnuty, "btnJeRasZapnuty")
        Me.btnJeRasZapnuty.Name = "btnJeRasZapnuty"
        Me.btnJeRasZapnuty.PaintDisabledAsEnabled = False
        Me.btnJeRasZapnuty.StyleController = Me.BLayoutControlMain
        '
        'btnVypnutRas
        '
        Me.btnVypnutRas.EnterIndex = 0
        Me.btnVypnutRas.EnterMoveNextControl = False
        Me.btnVypnutRas.EnterStop = False
        resources.ApplyResources(Me.btnVypnutRas, "btnVypnutRas")
        Me.btnVypnutRas.Name = "btnVypnutRas"
        Me.btnVypnutRas.PaintDisabledAsEnabled = False
        Me.btnVypnutRas.StyleController = Me.BLayoutControlMain
        '
        'btnZapnutRas
        '
        Me.btnZapnutRas.EnterIndex = 0
        Me.btnZapnutRas.EnterMoveNextControl = False
        Me.btnZapnutRas.EnterStop = False
        resources.ApplyResources(Me.btnZapnutRas, "btnZapnutRas")
        Me.btnZapnutRas.Name = "btnZapnutRas"
        Me.btnZapnutRas.PaintDisabledAsEnabled = False
        Me.btnZapnutRas.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonTextPaticka
        '
        Me.BSimpleButtonTextPaticka.EnterIndex = 0
        Me.BSimpleButtonTextPaticka.EnterMoveNextControl = False
        Me.BSimpleButtonTextPaticka.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTextPaticka, "BSimpleButtonTextPaticka")
        Me.BSimpleButtonTextPaticka.Name = "BSimpleButtonTextPaticka"
        Me.BSimpleButtonTextPaticka.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTextPaticka.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonTextHlavicka
        '
        Me.BSimpleButtonTextHlavicka.EnterIndex = 0
        Me.BSimpleButtonTextHlavicka.EnterMoveNextControl = False
        Me.BSimpleButtonTextHlavicka.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTextHlavicka, "BSimpleButtonTextHlavicka")
        Me.BSimpleButtonTextHlavicka.Name = "BSimpleButtonTextHlavicka"
        Me.BSimpleButtonTextHlavicka.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTextHlavicka.StyleController = Me.BLayoutControlMain
        '
        'BSpinEditRestPort
        '
        resources.ApplyResources(Me.BSpinEditRestPort, "BSpinEditRestPort")
        Me.BSpinEditRestPort.Name = "BSpinEditRestPort"
        Me.BSpinEditRestPort.NoUpAndDown = True
        Me.BSpinEditRestPort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditRestPort.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditRestPort.StyleController = Me.BLayoutControlMain
        '
        'BTextEditRestServer
        '
        Me.BTextEditRestServer.EnterIndex = 0
        Me.BTextEditRestServer.EnterStop = False
        Me.BTextEditRestServer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRestServer, "BTextEditRestServer")
        Me.BTextEditRestServer.Name = "BTextEditRestServer"
        Me.BTextEditRestServer.NoUpAndDown = True
        Me.BTextEditRestServer.ReadOnlyKeepNormalColors = True
        Me.BTextEditRestServer.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditTyp
        '
        Me.BImageComboBoxEditTyp.EnterIndex = 0
        Me.BImageComboBoxEditTyp.EnterStop = False
        Me.BImageComboBoxEditTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTyp, "BImageComboBoxEditTyp")
        Me.BImageComboBoxEditTyp.Name = "BImageComboBoxEditTyp"
        Me.BImageComboBoxEditTyp.NoUpAndDown = True
        Me.BImageComboBoxEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTyp.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditVypnutVarovanieInet
        '
        Me.BCheckEditVypnutVarovanieInet.EnterIndex = 0
        Me.BCheckEditVypnutVarovanieInet.EnterStop = False
        Me.BCheckEditVypnutVarovanieInet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVypnutVarovanieInet, "BCheckEditVypnutVarovanieInet")
        Me.BCheckEditVypnutVarovanieInet.Name = "BCheckEditVypnutVarovanieInet"
        Me.BCheckEditVypnutVarovanieInet.Properties.Caption = resources.GetString("BCheckEditVypnutVarovanieInet.Properties.Caption")
        Me.BCheckEditVypnutVarovanieInet.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonNastavenieTlaciarne
        '
        Me.BSimpleButtonNastavenieTlaciarne.EnterIndex = 0
        Me.BSimpleButtonNastavenieTlaciarne.EnterMoveNextControl = False
        Me.BSimpleButtonNastavenieTlaciarne.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonNastavenieTlaciarne, "BSimpleButtonNastavenieTlaciarne")
        Me.BSimpleButtonNastavenieTlaciarne.Name = "BSimpleButtonNastavenieTlaciarne"
        Me.BSimpleButtonNastavenieTlaciarne.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNastavenieTlaciarne.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonOdoslatVsetky
        '
        Me.BSimpleButtonOdoslatVsetky.EnterIndex = 0
        Me.BSimpleButtonOdoslatVsetky.EnterMoveNextControl = False
        Me.BSimpleButtonOdoslatVsetky.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonOdoslatVsetky, "BSimpleButtonOdoslatVsetky")
        Me.BSimpleButtonOdoslatVsetky.Name = "BSimpleButtonOdoslatVsetky"
        Me.BSimpleButtonOdoslatVsetky.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdoslatVsetky.StyleController = Me.BLayoutControlMain
        '
        'BSpinEditTimeOut
        '
        resources.ApplyResources(Me.BSpinEditTimeOut, "BSpinEditTimeOut")
        Me.BSpinEditTimeOut.Name = "BSpinEditTimeOut"
        Me.BSpinEditTimeOut.NoUpAndDown = True
        Me.BSpinEditTimeOut.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditTimeOut.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditTimeOut.StyleController = Me.BLayoutControlMain
        '
        'BSpinEditLCDPortCOM
        '
        resources.ApplyResources(Me.BSpinEditLCDPortCOM, "BSpinEditLCDPortCOM")
        Me.BSpinEditLCDPortCOM.Name = "BSpinEditLCDPortCOM"
        Me.BSpinEditLCDPortCOM.NoUpAndDown = True
        Me.BSpinEditLCDPortCOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditLCDPortCOM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditLCDPortCOM.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonTest
        '
        Me.BSimpleButtonTest.EnterIndex = 0
        Me.BSimpleButtonTest.EnterMoveNextControl = False
        Me.BSimpleButtonTest.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTest, "BSimpleButtonTest")
        Me.BSimpleButtonTest.Name = "BSimpleButtonTest"
        Me.BSimpleButtonTest.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTest.StyleController = Me.BLayoutControlMain
        '
        'BSpinEditPortCOM
        '
        resources.ApplyResources(Me.BSpinEditPortCOM, "BSpinEditPortCOM")
        Me.BSpinEditPortCOM.Name = "BSpinEditPortCOM"
        Me.BSpinEditPortCOM.NoUpAndDown = True
        Me.BSpinEditPortCOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPortCOM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPortCOM.StyleController = Me.BLayoutControlMain
        '
        'BTextEditHeslo
        '
        Me.BTextEditHeslo.EnterIndex = 0
        Me.BTextEditHeslo.EnterStop = False
        Me.BTextEditHeslo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHeslo, "BTextEditHeslo")
        Me.BTextEditHeslo.Name = "BTextEditHeslo"
        Me.BTextEditHeslo.NoUpAndDown = True
        Me.BTextEditHeslo.Properties.UseSystemPasswordChar = True
        Me.BTextEditHeslo.ReadOnlyKeepNormalColors = True
        Me.BTextEditHeslo.StyleController = Me.BLayoutControlMain
        '
        'BTextEditDKP
        '
        Me.BTextEditDKP.EnterIndex = 0
        Me.BTextEditDKP.EnterStop = False
        Me.BTextEditDKP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDKP, "BTextEditDKP")
        Me.BTextEditDKP.Name = "BTextEditDKP"
        Me.BTextEditDKP.NoUpAndDown = True
        Me.BTextEditDKP.ReadOnlyKeepNormalColors = True
        Me.BTextEditDKP.StyleController = Me.BLayoutControlMain
        '
        'bButtonEditCesta
        '
        Me.bButtonEditCesta.EnterIndex = 0
        Me.bButtonEditCesta.EnterStop = False
        Me.bButtonEditCesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bButtonEditCesta, "bButtonEditCesta")
        Me.bButtonEditCesta.Name = "bButtonEditCesta"
        Me.bButtonEditCesta.NoUpAndDown = True
        Me.bButtonEditCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bButtonEditCesta.StyleController = Me.BLayoutControlMain
        '
        'BLookUpEditKverkomVystup
        '
        Me.BLookUpEditKverkomVystup.DajLenPrezeranie = False
        Me.BLookUpEditKverkomVystup.EditValueObject = Nothing
        Me.BLookUpEditKverkomVystup.EnterIndex = 0
        Me.BLookUpEditKverkomVystup.EnterStop = False
        Me.BLookUpEditKverkomVystup.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKverkomVystup, "BLookUpEditKverkomVystup")
        Me.BLookUpEditKverkomVystup.Name = "BLookUpEditKverkomVystup"
        Me.BLookUpEditKverkomVystup.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKverkomVystup.NoUpAndDown = True
        Me.BLookUpEditKverkomVystup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKverkomVystup.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKverkomVystup.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKverkomVystup.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditKverkomVerziaPlatby
        '
        Me.BLookUpEditKverkomVerziaPlatby.DajLenPrezeranie = False
        Me.BLookUpEditKverkomVerziaPlatby.EditValueObject = Nothing
        Me.BLookUpEditKverkomVerziaPlatby.EnterIndex = 0
        Me.BLookUpEditKverkomVerziaPlatby.EnterStop = False
        Me.BLookUpEditKverkomVerziaPlatby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKverkomVerziaPlatby, "BLookUpEditKverkomVerziaPlatby")
        Me.BLookUpEditKverkomVerziaPlatby.Name = "BLookUpEditKverkomVerziaPlatby"
        Me.BLookUpEditKverkomVerziaPlatby.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKverkomVerziaPlatby.NoUpAndDown = True
        Me.BLookUpEditKverkomVerziaPlatby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKverkomVerziaPlatby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKverkomVerziaPlatby.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKverkomVerziaPlatby.VypniTriBodkyTlacitka = False
        '
        'BTextEditStandardLog
        '
        Me.BTextEditStandardLog.EnterIndex = 0
        Me.BTextEditStandardLog.EnterStop = False
        Me.BTextEditStandardLog.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditStandardLog, "BTextEditStandardLog")
        Me.BTextEditStandardLog.Name = "BTextEditStandardLog"
        Me.BTextEditStandardLog.NoUpAndDown = True
        Me.BTextEditStandardLog.Properties.ReadOnly = True
        Me.BTextEditStandardLog.ReadOnlyKeepNormalColors = True
        Me.BTextEditStandardLog.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroupRoot
        '
        resources.ApplyResources(Me.LayoutControlGroupRoot, "LayoutControlGroupRoot")
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCesta, Me.SimpleLabelItemZakladne, Me.EmptySpaceItem17, Me.EmptySpaceItem1, Me.SimpleLabelItemOnline, Me.BLayoutControlItemDKP, Me.BLayoutControlItemHeslo, Me.EmptySpaceItem2, Me.SimpleLabelItemPripojenieUSB, Me.BLayoutControlItemPortCOM, Me.EmptySpaceItemPortCOM, Me.EmptySpaceItem5, Me.SimpleLabelItemServisneFunkcie, Me.BLayoutControlItemTest, Me.EmptySpaceItem6, Me.BLayoutControlItemTimeOut, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.BLayoutControlItemOdoslatVsetky, Me.EmptySpaceItem12, Me.BLayoutControlItemNastavTlaciaren, Me.BLayoutControlItemVypnutVarovanieInet, Me.BLayoutControlItemTyp, Me.EmptySpaceItem9, Me.SimpleLabelItemPripojenieRAS, Me.EmptySpaceItem13, Me.BLayoutControlItemRestServer, Me.BLayoutControlItemRestPort, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.EmptySpaceItem18, Me.BLayoutControlItemLCDPortCOM, Me.EmptySpaceItem3, Me.EmptySpaceItem7, Me.EmptySpaceItem4, Me.EmptySpaceItem8, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.layZapnutRas, Me.layVypnutRas, Me.layJeRasZapnuty, Me.layNainstalovatRas, Me.BEmptySpaceItem1, Me.SimpleLabelItem1, Me.layZapnutPlatbyQrKod, Me.BEmptySpaceItem3, Me.layKverkomIban, Me.BEmptySpaceItem2, Me.layKverkomNazovUctu, Me.layKverkomTimeout, Me.layKverkomTypOverenia, Me.BEmptySpaceItem5, Me.layKverkomLog, Me.layKverkomVystup, Me.SimpleLabelItemPopisCOM, Me.BEmptySpaceItem4, Me.SimpleLabelItemPopisDisplay, Me.BEmptySpaceItem7, Me.BEmptySpaceItem9, Me.BEmptySpaceItem13, Me.BEmptySpaceItem14, Me.BEmptySpaceItem15, Me.BEmptySpaceItem16, Me.BEmptySpaceItem17, Me.BEmptySpaceItem18, Me.BEmptySpaceItem19, Me.layKverkomVlozitNastaveniaDoRasConfigu, Me.layKverkomVerziaPlatby, Me.layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku, Me.layKverkomBankyVerzia1p3, Me.layKverkomBankyVerzia2p0, Me.SimpleLabelItemPayMeLinkDesc, Me.SimpleLabelItemPayMeLink, Me.layDetailneLogovanie, Me.layKverkomOveritPrijatiePriUzatvarani, Me.layStandardLog, Me.BEmptySpaceItemKverkomDocsLink, Me.BEmptySpaceItem11, Me.layKverkomTypPlatby, Me.BEmptySpaceItem8, Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni, Me.layDkpHesloZobrazBtn})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(710, 988)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'LayoutControlItemCesta
        '
        Me.LayoutControlItemCesta.Control = Me.bButtonEditCesta
        resources.ApplyResources(Me.LayoutControlItemCesta, "LayoutControlItemCesta")
        Me.LayoutControlItemCesta.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItemCesta.Name = "LayoutControlItemCesta"
        Me.LayoutControlItemCesta.Size = New System.Drawing.Size(690, 24)
        Me.LayoutControlItemCesta.TextSize = New System.Drawing.Size(83, 13)
        '
        'SimpleLabelItemZakladne
        '
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZakladne.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemZakladne.Name = "SimpleLabelItemZakladne"
        Me.SimpleLabelItemZakladne.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladne, "SimpleLabelItemZakladne")
        Me.SimpleLabelItemZakladne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZakladne.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 913)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(690, 55)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 113)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemOnline
        '
        Me.SimpleLabelItemOnline.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemOnline.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemOnline.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemOnline.Location = New System.Drawing.Point(0, 315)
        Me.SimpleLabelItemOnline.Name = "SimpleLabelItemOnline"
        Me.SimpleLabelItemOnline.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemOnline, "SimpleLabelItemOnline")
        Me.SimpleLabelItemOnline.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemOnline.TextSize = New System.Drawing.Size(34, 13)
        '
        'BLayoutControlItemDKP
        '
        Me.BLayoutControlItemDKP.Control = Me.BTextEditDKP
        Me.BLayoutControlItemDKP.Location = New System.Drawing.Point(0, 332)
        Me.BLayoutControlItemDKP.Name = "BLayoutControlItemDKP"
        Me.BLayoutControlItemDKP.Size = New System.Drawing.Size(347, 26)
        resources.ApplyResources(Me.BLayoutControlItemDKP, "BLayoutControlItemDKP")
        Me.BLayoutControlItemDKP.TextSize = New System.Drawing.Size(83, 13)
        '
        'BLayoutControlItemHeslo
        '
        Me.BLayoutControlItemHeslo.Control = Me.BTextEditHeslo
        Me.BLayoutControlItemHeslo.Location = New System.Drawing.Point(357, 332)
        Me.BLayoutControlItemHeslo.Name = "BLayoutControlItemHeslo"
        Me.BLayoutControlItemHeslo.Size = New System.Drawing.Size(274, 26)
        resources.ApplyResources(Me.BLayoutControlItemHeslo, "BLayoutControlItemHeslo")
        Me.BLayoutControlItemHeslo.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 208)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemPripojenieUSB
        '
        Me.SimpleLabelItemPripojenieUSB.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPripojenieUSB.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPripojenieUSB.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPripojenieUSB.Location = New System.Drawing.Point(0, 133)
        Me.SimpleLabelItemPripojenieUSB.Name = "SimpleLabelItemPripojenieUSB"
        Me.SimpleLabelItemPripojenieUSB.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemPripojenieUSB, "SimpleLabelItemPripojenieUSB")
        Me.SimpleLabelItemPripojenieUSB.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPripojenieUSB.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItemPortCOM
        '
        Me.BLayoutControlItemPortCOM.Control = Me.BSpinEditPortCOM
        Me.BLayoutControlItemPortCOM.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItemPortCOM.Name = "BLayoutControlItemPortCOM"
        Me.BLayoutControlItemPortCOM.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.BLayoutControlItemPortCOM, "BLayoutControlItemPortCOM")
        Me.BLayoutControlItemPortCOM.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItemPortCOM
        '
        Me.EmptySpaceItemPortCOM.Location = New System.Drawing.Point(243, 150)
        Me.EmptySpaceItemPortCOM.Name = "EmptySpaceItemPortCOM"
        Me.EmptySpaceItemPortCOM.Size = New System.Drawing.Size(104, 24)
        resources.ApplyResources(Me.EmptySpaceItemPortCOM, "EmptySpaceItemPortCOM")
        Me.EmptySpaceItemPortCOM.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.EmptySpaceItemPortCOM.TextVisible = True
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 720)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemServisneFunkcie
        '
        Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemServisneFunkcie.Location = New System.Drawing.Point(0, 740)
        Me.SimpleLabelItemServisneFunkcie.Name = "SimpleLabelItemServisneFunkcie"
        Me.SimpleLabelItemServisneFunkcie.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemServisneFunkcie, "SimpleLabelItemServisneFunkcie")
        Me.SimpleLabelItemServisneFunkcie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemServisneFunkcie.TextSize = New System.Drawing.Size(93, 13)
        '
        'BLayoutControlItemTest
        '
        Me.BLayoutControlItemTest.Control = Me.BSimpleButtonTest
        Me.BLayoutControlItemTest.Location = New System.Drawing.Point(0, 757)
        Me.BLayoutControlItemTest.Name = "BLayoutControlItemTest"
        Me.BLayoutControlItemTest.Size = New System.Drawing.Size(347, 26)
        Me.BLayoutControlItemTest.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(347, 757)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(343, 26)
        '
        'BLayoutControlItemTimeOut
        '
        Me.BLayoutControlItemTimeOut.Control = Me.BSpinEditTimeOut
        Me.BLayoutControlItemTimeOut.Location = New System.Drawing.Point(0, 358)
        Me.BLayoutControlItemTimeOut.Name = "BLayoutControlItemTimeOut"
        Me.BLayoutControlItemTimeOut.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.BLayoutControlItemTimeOut, "BLayoutControlItemTimeOut")
        Me.BLayoutControlItemTimeOut.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(243, 358)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(104, 24)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(347, 783)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(343, 26)
        '
        'BLayoutControlItemOdoslatVsetky
        '
        Me.BLayoutControlItemOdoslatVsetky.Control = Me.BSimpleButtonOdoslatVsetky
        Me.BLayoutControlItemOdoslatVsetky.Location = New System.Drawing.Point(0, 783)
        Me.BLayoutControlItemOdoslatVsetky.Name = "BLayoutControlItemOdoslatVsetky"
        Me.BLayoutControlItemOdoslatVsetky.Size = New System.Drawing.Size(347, 26)
        Me.BLayoutControlItemOdoslatVsetky.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(347, 809)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(343, 26)
        '
        'BLayoutControlItemNastavTlaciaren
        '
        Me.BLayoutControlItemNastavTlaciaren.Control = Me.BSimpleButtonNastavenieTlaciarne
        Me.BLayoutControlItemNastavTlaciaren.Location = New System.Drawing.Point(0, 809)
        Me.BLayoutControlItemNastavTlaciaren.Name = "BLayoutControlItemNastavTlaciaren"
        Me.BLayoutControlItemNastavTlaciaren.Size = New System.Drawing.Size(347, 26)
        Me.BLayoutControlItemNastavTlaciaren.TextVisible = False
        '
        'BLayoutControlItemVypnutVarovanieInet
        '
        Me.BLayoutControlItemVypnutVarovanieInet.Control = Me.BCheckEditVypnutVarovanieInet
        Me.BLayoutControlItemVypnutVarovanieInet.Location = New System.Drawing.Point(357, 358)
        Me.BLayoutControlItemVypnutVarovanieInet.Name = "BLayoutControlItemVypnutVarovanieInet"
        Me.BLayoutControlItemVypnutVarovanieInet.Size = New System.Drawing.Size(333, 24)
        Me.BLayoutControlItemVypnutVarovanieInet.TextVisible = False
        '
        'BLayoutControlItemTyp
        '
        Me.BLayoutControlItemTyp.Control = Me.BImageComboBoxEditTyp
        Me.BLayoutControlItemTyp.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItemTyp.Name = "BLayoutControlItemTyp"
        Me.BLayoutControlItemTyp.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.BLayoutControlItemTyp, "BLayoutControlItemTyp")
        Me.BLayoutControlItemTyp.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(243, 65)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(447, 48)
        '
        'SimpleLabelItemPripojenieRAS
        '
        Me.SimpleLabelItemPripojenieRAS.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPripojenieRAS.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPripojenieRAS.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPripojenieRAS.Location = New System.Drawing.Point(0, 228)
        Me.SimpleLabelItemPripojenieRAS.Name = "SimpleLabelItemPripojenieRAS"
        Me.SimpleLabelItemPripojenieRAS.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemPripojenieRAS, "SimpleLabelItemPripojenieRAS")
        Me.SimpleLabelItemPripojenieRAS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPripojenieRAS.TextSize = New System.Drawing.Size(102, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 295)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemRestServer
        '
        Me.BLayoutControlItemRestServer.Control = Me.BTextEditRestServer
        Me.BLayoutControlItemRestServer.Location = New System.Drawing.Point(0, 271)
        Me.BLayoutControlItemRestServer.Name = "BLayoutControlItemRestServer"
        Me.BLayoutControlItemRestServer.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.BLayoutControlItemRestServer, "BLayoutControlItemRestServer")
        Me.BLayoutControlItemRestServer.TextSize = New System.Drawing.Size(83, 13)
        '
        'BLayoutControlItemRestPort
        '
        Me.BLayoutControlItemRestPort.Control = Me.BSpinEditRestPort
        Me.BLayoutControlItemRestPort.Location = New System.Drawing.Point(360, 271)
        Me.BLayoutControlItemRestPort.Name = "BLayoutControlItemRestPort"
        Me.BLayoutControlItemRestPort.Size = New System.Drawing.Size(239, 24)
        resources.ApplyResources(Me.BLayoutControlItemRestPort, "BLayoutControlItemRestPort")
        Me.BLayoutControlItemRestPort.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(243, 271)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(107, 24)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(599, 271)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(91, 24)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(347, 332)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(347, 358)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemLCDPortCOM
        '
        Me.BLayoutControlItemLCDPortCOM.Control = Me.BSpinEditLCDPortCOM
        Me.BLayoutControlItemLCDPortCOM.Location = New System.Drawing.Point(357, 150)
        Me.BLayoutControlItemLCDPortCOM.Name = "BLayoutControlItemLCDPortCOM"
        Me.BLayoutControlItemLCDPortCOM.Size = New System.Drawing.Size(241, 24)
        resources.ApplyResources(Me.BLayoutControlItemLCDPortCOM, "BLayoutControlItemLCDPortCOM")
        Me.BLayoutControlItemLCDPortCOM.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(598, 150)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(92, 24)
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.EmptySpaceItem3.TextVisible = True
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(347, 150)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(347, 861)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(343, 52)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(347, 835)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(343, 26)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonTextHlavicka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 835)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(347, 26)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonTextPaticka
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 861)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(347, 26)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'layZapnutRas
        '
        Me.layZapnutRas.Control = Me.btnZapnutRas
        Me.layZapnutRas.Location = New System.Drawing.Point(130, 245)
        Me.layZapnutRas.MaxSize = New System.Drawing.Size(130, 26)
        Me.layZapnutRas.MinSize = New System.Drawing.Size(130, 26)
        Me.layZapnutRas.Name = "layZapnutRas"
        Me.layZapnutRas.Size = New System.Drawing.Size(130, 26)
        Me.layZapnutRas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layZapnutRas, "layZapnutRas")
        Me.layZapnutRas.TextVisible = False
        '
        'layVypnutRas
        '
        Me.layVypnutRas.Control = Me.btnVypnutRas
        Me.layVypnutRas.Location = New System.Drawing.Point(260, 245)
        Me.layVypnutRas.MaxSize = New System.Drawing.Size(130, 26)
        Me.layVypnutRas.MinSize = New System.Drawing.Size(130, 26)
        Me.layVypnutRas.Name = "layVypnutRas"
        Me.layVypnutRas.Size = New System.Drawing.Size(130, 26)
        Me.layVypnutRas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layVypnutRas, "layVypnutRas")
        Me.layVypnutRas.TextVisible = False
        '
        'layJeRasZapnuty
        '
        Me.layJeRasZapnuty.Control = Me.btnJeRasZapnuty
        Me.layJeRasZapnuty.Location = New System.Drawing.Point(390, 245)
        Me.layJeRasZapnuty.MaxSize = New System.Drawing.Size(208, 26)
        Me.layJeRasZapnuty.MinSize = New System.Drawing.Size(208, 26)
        Me.layJeRasZapnuty.Name = "layJeRasZapnuty"
        Me.layJeRasZapnuty.Size = New System.Drawing.Size(208, 26)
        Me.layJeRasZapnuty.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layJeRasZapnuty, "layJeRasZapnuty")
        Me.layJeRasZapnuty.TextVisible = False
        '
        'layNainstalovatRas
        '
        Me.layNainstalovatRas.Control = Me.btnNainstalovatRas
        Me.layNainstalovatRas.Location = New System.Drawing.Point(0, 245)
        Me.layNainstalovatRas.MaxSize = New System.Drawing.Size(130, 26)
        Me.layNainstalovatRas.MinSize = New System.Drawing.Size(130, 26)
        Me.layNainstalovatRas.Name = "layNainstalovatRas"
        Me.layNainstalovatRas.Size = New System.Drawing.Size(130, 26)
        Me.layNainstalovatRas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layNainstalovatRas, "layNainstalovatRas")
        Me.layNainstalovatRas.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(598, 245)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(92, 26)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 402)
        Me.SimpleLabelItem1.MaxSize = New System.Drawing.Size(0, 17)
        Me.SimpleLabelItem1.MinSize = New System.Drawing.Size(165, 17)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(690, 17)
        Me.SimpleLabelItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(161, 13)
        '
        'layZapnutPlatbyQrKod
        '
        Me.layZapnutPlatbyQrKod.Control = Me.BCheckEditZapnutPlatbyQrKod
        Me.layZapnutPlatbyQrKod.Location = New System.Drawing.Point(0, 439)
        Me.layZapnutPlatbyQrKod.Name = "layZapnutPlatbyQrKod"
        Me.layZapnutPlatbyQrKod.Size = New System.Drawing.Size(347, 24)
        Me.layZapnutPlatbyQrKod.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 382)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(690, 10)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layKverkomIban
        '
        Me.layKverkomIban.Control = Me.BTextEditKverkomIban
        Me.layKverkomIban.Location = New System.Drawing.Point(0, 463)
        Me.layKverkomIban.Name = "layKverkomIban"
        Me.layKverkomIban.Size = New System.Drawing.Size(347, 24)
        resources.ApplyResources(Me.layKverkomIban, "layKverkomIban")
        Me.layKverkomIban.TextSize = New System.Drawing.Size(83, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(347, 463)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layKverkomNazovUctu
        '
        Me.layKverkomNazovUctu.Control = Me.BTextEditKverkomNazovUctu
        Me.layKverkomNazovUctu.Location = New System.Drawing.Point(357, 463)
        Me.layKverkomNazovUctu.Name = "layKverkomNazovUctu"
        Me.layKverkomNazovUctu.Size = New System.Drawing.Size(333, 24)
        resources.ApplyResources(Me.layKverkomNazovUctu, "layKverkomNazovUctu")
        Me.layKverkomNazovUctu.TextSize = New System.Drawing.Size(83, 13)
        '
        'layKverkomTimeout
        '
        Me.layKverkomTimeout.Control = Me.BSpinEditKverkomTimeout
        Me.layKverkomTimeout.Location = New System.Drawing.Point(0, 487)
        Me.layKverkomTimeout.Name = "layKverkomTimeout"
        Me.layKverkomTimeout.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.layKverkomTimeout, "layKverkomTimeout")
        Me.layKverkomTimeout.TextSize = New System.Drawing.Size(83, 13)
        '
        'layKverkomTypOverenia
        '
        Me.layKverkomTypOverenia.Control = Me.BLookUpEditKverkomTypOverenia
        Me.layKverkomTypOverenia.Location = New System.Drawing.Point(0, 511)
        Me.layKverkomTypOverenia.Name = "layKverkomTypOverenia"
        Me.layKverkomTypOverenia.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.layKverkomTypOverenia, "layKverkomTypOverenia")
        Me.layKverkomTypOverenia.TextSize = New System.Drawing.Size(83, 13)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("BEmptySpaceItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BEmptySpaceItem5.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(243, 511)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(447, 24)
        resources.ApplyResources(Me.BEmptySpaceItem5, "BEmptySpaceItem5")
        Me.BEmptySpaceItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BEmptySpaceItem5.TextVisible = True
        '
        'layKverkomLog
        '
        Me.layKverkomLog.Control = Me.BTextEditKverkomLog
        Me.layKverkomLog.Location = New System.Drawing.Point(0, 672)
        Me.layKverkomLog.Name = "layKverkomLog"
        Me.layKverkomLog.Size = New System.Drawing.Size(690, 24)
        resources.ApplyResources(Me.layKverkomLog, "layKverkomLog")
        Me.layKverkomLog.TextSize = New System.Drawing.Size(83, 13)
        '
        'layKverkomVystup
        '
        Me.layKverkomVystup.Control = Me.BLookUpEditKverkomVystup
        resources.ApplyResources(Me.layKverkomVystup, "layKverkomVystup")
        Me.layKverkomVystup.Location = New System.Drawing.Point(0, 648)
        Me.layKverkomVystup.Name = "layKverkomVystup"
        Me.layKverkomVystup.Size = New System.Drawing.Size(347, 24)
        Me.layKverkomVystup.TextSize = New System.Drawing.Size(83, 13)
        '
        'SimpleLabelItemPopisCOM
        '
        Me.SimpleLabelItemPopisCOM.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPopisCOM.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPopisCOM.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPopisCOM.Location = New System.Drawing.Point(0, 174)
        Me.SimpleLabelItemPopisCOM.Name = "SimpleLabelItemPopisCOM"
        Me.SimpleLabelItemPopisCOM.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemPopisCOM, "SimpleLabelItemPopisCOM")
        Me.SimpleLabelItemPopisCOM.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPopisCOM.TextSize = New System.Drawing.Size(501, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("BEmptySpaceItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BEmptySpaceItem4.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(243, 487)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(447, 24)
        resources.ApplyResources(Me.BEmptySpaceItem4, "BEmptySpaceItem4")
        Me.BEmptySpaceItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BEmptySpaceItem4.TextVisible = True
        '
        'SimpleLabelItemPopisDisplay
        '
        Me.SimpleLabelItemPopisDisplay.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPopisDisplay.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPopisDisplay.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPopisDisplay.Location = New System.Drawing.Point(0, 191)
        Me.SimpleLabelItemPopisDisplay.Name = "SimpleLabelItemPopisDisplay"
        Me.SimpleLabelItemPopisDisplay.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemPopisDisplay, "SimpleLabelItemPopisDisplay")
        Me.SimpleLabelItemPopisDisplay.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPopisDisplay.TextSize = New System.Drawing.Size(185, 13)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(350, 271)
        Me.BEmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("BEmptySpaceItem9.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BEmptySpaceItem9.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(347, 648)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(343, 24)
        resources.ApplyResources(Me.BEmptySpaceItem9, "BEmptySpaceItem9")
        Me.BEmptySpaceItem9.TextSize = New System.Drawing.Size(83, 0)
        Me.BEmptySpaceItem9.TextVisible = True
        '
        'BEmptySpaceItem13
        '
        Me.BEmptySpaceItem13.Location = New System.Drawing.Point(357, 439)
        Me.BEmptySpaceItem13.Name = "BEmptySpaceItem13"
        Me.BEmptySpaceItem13.Size = New System.Drawing.Size(333, 24)
        '
        'BEmptySpaceItem14
        '
        Me.BEmptySpaceItem14.Location = New System.Drawing.Point(347, 439)
        Me.BEmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem14.Name = "BEmptySpaceItem14"
        Me.BEmptySpaceItem14.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem15
        '
        Me.BEmptySpaceItem15.Location = New System.Drawing.Point(0, 123)
        Me.BEmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem15.Name = "BEmptySpaceItem15"
        Me.BEmptySpaceItem15.Size = New System.Drawing.Size(690, 10)
        Me.BEmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem16
        '
        Me.BEmptySpaceItem16.Location = New System.Drawing.Point(0, 218)
        Me.BEmptySpaceItem16.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem16.Name = "BEmptySpaceItem16"
        Me.BEmptySpaceItem16.Size = New System.Drawing.Size(690, 10)
        Me.BEmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem17
        '
        Me.BEmptySpaceItem17.Location = New System.Drawing.Point(0, 305)
        Me.BEmptySpaceItem17.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem17.Name = "BEmptySpaceItem17"
        Me.BEmptySpaceItem17.Size = New System.Drawing.Size(690, 10)
        Me.BEmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem18
        '
        Me.BEmptySpaceItem18.Location = New System.Drawing.Point(0, 392)
        Me.BEmptySpaceItem18.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem18.Name = "BEmptySpaceItem18"
        Me.BEmptySpaceItem18.Size = New System.Drawing.Size(690, 10)
        Me.BEmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem19
        '
        Me.BEmptySpaceItem19.Location = New System.Drawing.Point(0, 730)
        Me.BEmptySpaceItem19.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem19.Name = "BEmptySpaceItem19"
        Me.BEmptySpaceItem19.Size = New System.Drawing.Size(690, 10)
        Me.BEmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layKverkomVlozitNastaveniaDoRasConfigu
        '
        Me.layKverkomVlozitNastaveniaDoRasConfigu.Control = Me.btnVlozitNastaveniaDoRasConfigu
        Me.layKverkomVlozitNastaveniaDoRasConfigu.Location = New System.Drawing.Point(0, 887)
        Me.layKverkomVlozitNastaveniaDoRasConfigu.Name = "layKverkomVlozitNastaveniaDoRasConfigu"
        Me.layKverkomVlozitNastaveniaDoRasConfigu.Size = New System.Drawing.Size(347, 26)
        Me.layKverkomVlozitNastaveniaDoRasConfigu.TextVisible = False
        '
        'layKverkomVerziaPlatby
        '
        Me.layKverkomVerziaPlatby.Control = Me.BLookUpEditKverkomVerziaPlatby
        resources.ApplyResources(Me.layKverkomVerziaPlatby, "layKverkomVerziaPlatby")
        Me.layKverkomVerziaPlatby.Location = New System.Drawing.Point(0, 559)
        Me.layKverkomVerziaPlatby.Name = "layKverkomVerziaPlatby"
        Me.layKverkomVerziaPlatby.Size = New System.Drawing.Size(243, 24)
        Me.layKverkomVerziaPlatby.TextSize = New System.Drawing.Size(83, 13)
        '
        'layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku
        '
        Me.layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.Control = Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku
        Me.layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.Location = New System.Drawing.Point(243, 559)
        Me.layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.Name = "layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku"
        Me.layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.Size = New System.Drawing.Size(447, 24)
        resources.ApplyResources(Me.layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku, "layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku")
        Me.layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.TextVisible = False
        '
        'layKverkomBankyVerzia1p3
        '
        Me.layKverkomBankyVerzia1p3.Control = Me.BTextEditKverkomBankyVerzia1p3
        Me.layKverkomBankyVerzia1p3.Location = New System.Drawing.Point(0, 600)
        Me.layKverkomBankyVerzia1p3.Name = "layKverkomBankyVerzia1p3"
        Me.layKverkomBankyVerzia1p3.Size = New System.Drawing.Size(690, 24)
        resources.ApplyResources(Me.layKverkomBankyVerzia1p3, "layKverkomBankyVerzia1p3")
        Me.layKverkomBankyVerzia1p3.TextSize = New System.Drawing.Size(83, 13)
        '
        'layKverkomBankyVerzia2p0
        '
        Me.layKverkomBankyVerzia2p0.Control = Me.BTextEditKverkomBankyVerzia2p0
        Me.layKverkomBankyVerzia2p0.Location = New System.Drawing.Point(0, 624)
        Me.layKverkomBankyVerzia2p0.Name = "layKverkomBankyVerzia2p0"
        Me.layKverkomBankyVerzia2p0.Size = New System.Drawing.Size(690, 24)
        resources.ApplyResources(Me.layKverkomBankyVerzia2p0, "layKverkomBankyVerzia2p0")
        Me.layKverkomBankyVerzia2p0.TextSize = New System.Drawing.Size(83, 13)
        '
        'SimpleLabelItemPayMeLinkDesc
        '
        Me.SimpleLabelItemPayMeLinkDesc.AllowHtmlStringInCaption = True
        Me.SimpleLabelItemPayMeLinkDesc.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPayMeLinkDesc.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPayMeLinkDesc.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPayMeLinkDesc.Location = New System.Drawing.Point(0, 583)
        Me.SimpleLabelItemPayMeLinkDesc.MaxSize = New System.Drawing.Size(349, 17)
        Me.SimpleLabelItemPayMeLinkDesc.MinSize = New System.Drawing.Size(349, 17)
        Me.SimpleLabelItemPayMeLinkDesc.Name = "SimpleLabelItemPayMeLinkDesc"
        Me.SimpleLabelItemPayMeLinkDesc.Size = New System.Drawing.Size(349, 17)
        Me.SimpleLabelItemPayMeLinkDesc.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.SimpleLabelItemPayMeLinkDesc, "SimpleLabelItemPayMeLinkDesc")
        Me.SimpleLabelItemPayMeLinkDesc.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPayMeLinkDesc.TextSize = New System.Drawing.Size(345, 13)
        '
        'SimpleLabelItemPayMeLink
        '
        Me.SimpleLabelItemPayMeLink.AllowHtmlStringInCaption = True
        Me.SimpleLabelItemPayMeLink.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPayMeLink.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPayMeLink.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItemPayMeLink, "SimpleLabelItemPayMeLink")
        Me.SimpleLabelItemPayMeLink.Location = New System.Drawing.Point(349, 583)
        Me.SimpleLabelItemPayMeLink.Name = "SimpleLabelItemPayMeLink"
        Me.SimpleLabelItemPayMeLink.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        Me.SimpleLabelItemPayMeLink.Size = New System.Drawing.Size(341, 17)
        Me.SimpleLabelItemPayMeLink.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPayMeLink.TextSize = New System.Drawing.Size(51, 13)
        '
        'layDetailneLogovanie
        '
        Me.layDetailneLogovanie.Control = Me.BCheckEditDetailneLogovanie
        Me.layDetailneLogovanie.Location = New System.Drawing.Point(0, 89)
        Me.layDetailneLogovanie.Name = "layDetailneLogovanie"
        Me.layDetailneLogovanie.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.layDetailneLogovanie, "layDetailneLogovanie")
        Me.layDetailneLogovanie.TextVisible = False
        '
        'layKverkomOveritPrijatiePriUzatvarani
        '
        Me.layKverkomOveritPrijatiePriUzatvarani.Control = Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni
        Me.layKverkomOveritPrijatiePriUzatvarani.Location = New System.Drawing.Point(0, 696)
        Me.layKverkomOveritPrijatiePriUzatvarani.Name = "layKverkomOveritPrijatiePriUzatvarani"
        Me.layKverkomOveritPrijatiePriUzatvarani.Size = New System.Drawing.Size(690, 24)
        resources.ApplyResources(Me.layKverkomOveritPrijatiePriUzatvarani, "layKverkomOveritPrijatiePriUzatvarani")
        Me.layKverkomOveritPrijatiePriUzatvarani.TextVisible = False
        '
        'layStandardLog
        '
        Me.layStandardLog.Control = Me.BTextEditStandardLog
        resources.ApplyResources(Me.layStandardLog, "layStandardLog")
        Me.layStandardLog.Location = New System.Drawing.Point(0, 41)
        Me.layStandardLog.Name = "layStandardLog"
        Me.layStandardLog.Size = New System.Drawing.Size(690, 24)
        Me.layStandardLog.TextSize = New System.Drawing.Size(83, 13)
        '
        'BEmptySpaceItemKverkomDocsLink
        '
        Me.BEmptySpaceItemKverkomDocsLink.AllowHtmlStringInCaption = True
        resources.ApplyResources(Me.BEmptySpaceItemKverkomDocsLink, "BEmptySpaceItemKverkomDocsLink")
        Me.BEmptySpaceItemKverkomDocsLink.Location = New System.Drawing.Point(0, 419)
        Me.BEmptySpaceItemKverkomDocsLink.MaxSize = New System.Drawing.Size(73, 20)
        Me.BEmptySpaceItemKverkomDocsLink.MinSize = New System.Drawing.Size(73, 20)
        Me.BEmptySpaceItemKverkomDocsLink.Name = "BEmptySpaceItemKverkomDocsLink"
        Me.BEmptySpaceItemKverkomDocsLink.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        Me.BEmptySpaceItemKverkomDocsLink.Size = New System.Drawing.Size(73, 20)
        Me.BEmptySpaceItemKverkomDocsLink.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItemKverkomDocsLink.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BEmptySpaceItemKverkomDocsLink.TextVisible = True
        '
        'BEmptySpaceItem11
        '
        Me.BEmptySpaceItem11.Location = New System.Drawing.Point(390, 419)
        Me.BEmptySpaceItem11.Name = "BEmptySpaceItem11"
        Me.BEmptySpaceItem11.Size = New System.Drawing.Size(300, 20)
        '
        'layKverkomTypPlatby
        '
        Me.layKverkomTypPlatby.Control = Me.BLookUpEditKverkomTypPlatby
        Me.layKverkomTypPlatby.Location = New System.Drawing.Point(0, 535)
        Me.layKverkomTypPlatby.Name = "layKverkomTypPlatby"
        Me.layKverkomTypPlatby.Size = New System.Drawing.Size(243, 24)
        resources.ApplyResources(Me.layKverkomTypPlatby, "layKverkomTypPlatby")
        Me.layKverkomTypPlatby.TextSize = New System.Drawing.Size(83, 13)
        '
        'BEmptySpaceItem8
        '
        Me.BEmptySpaceItem8.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("BEmptySpaceItem8.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BEmptySpaceItem8.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItem8.Location = New System.Drawing.Point(243, 535)
        Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
        Me.BEmptySpaceItem8.Size = New System.Drawing.Size(447, 24)
        resources.ApplyResources(Me.BEmptySpaceItem8, "BEmptySpaceItem8")
        Me.BEmptySpaceItem8.TextSize = New System.Drawing.Size(83, 0)
        Me.BEmptySpaceItem8.TextVisible = True
        '
        'BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni
        '
        Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni.AllowHtmlStringInCaption = True
        resources.ApplyResources(Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni, "BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni")
        Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni.Location = New System.Drawing.Point(73, 419)
        Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni.MaxSize = New System.Drawing.Size(317, 20)
        Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni.MinSize = New System.Drawing.Size(317, 20)
        Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni.Name = "BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni"
        Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni.Size = New System.Drawing.Size(317, 20)
        Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni.TextVisible = True
        '
        'layDkpHesloZobrazBtn
        '
        Me.layDkpHesloZobrazBtn.Control = Me.BSimpleButtonZobrazHesloDkp
        Me.layDkpHesloZobrazBtn.Location = New System.Drawing.Point(631, 332)
        Me.layDkpHesloZobrazBtn.MaxSize = New System.Drawing.Size(59, 26)
        Me.layDkpHesloZobrazBtn.MinSize = New System.Drawing.Size(59, 26)
        Me.layDkpHesloZobrazBtn.Name = "layDkpHesloZobrazBtn"
        Me.layDkpHesloZobrazBtn.Size = New System.Drawing.Size(59, 26)
        Me.layDkpHesloZobrazBtn.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.layDkpHesloZobrazBtn, "layDkpHesloZobrazBtn")
        Me.layDkpHesloZobrazBtn.TextVisible = False
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        '
        'parShopTaxIS
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parShopTaxIS"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BLookUpEditKverkomTypPlatby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKverkomOveritPrijatieAjPriUzatvoreni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDetailneLogovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKverkomBankyVerzia2p0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKverkomBankyVerzia1p3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKverkomLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKverkomTypOverenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKverkomNazovUctu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKverkomIban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditKverkomTimeout.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZapnutPlatbyQrKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditRestPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRestServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVypnutVarovanieInet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditTimeOut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditLCDPortCOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPortCOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDKP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKverkomVystup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKverkomVerziaPlatby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditStandardLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemOnline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDKP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHeslo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPripojenieUSB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPortCOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemPortCOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTimeOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdoslatVsetky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNastavTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVypnutVarovanieInet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPripojenieRAS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRestServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRestPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLCDPortCOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZapnutRas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVypnutRas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layJeRasZapnuty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNainstalovatRas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZapnutPlatbyQrKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomIban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomNazovUctu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomTypOverenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomVystup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPopisCOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPopisDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomVlozitNastaveniaDoRasConfigu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomVerziaPlatby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomBankyVerzia1p3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomBankyVerzia2p0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPayMeLinkDesc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPayMeLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDetailneLogovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomOveritPrijatiePriUzatvarani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStandardLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemKverkomDocsLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKverkomTypPlatby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDkpHesloZobrazBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
