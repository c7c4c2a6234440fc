Partial Class parFENREVELModuly
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Poznámka: nasledovná procedúra je vyžadovaná programom Windows Form Designer
    'Môže sa upraviť pomocou Windows Form Designer.
    'Neupravujte ju v editore zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parFENREVELModuly))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.chkFENREVELModulyDanSladeneNapoje = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyBaseLinker = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditReklamacie = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyPaletoveSSCC = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCalririo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKalkulaciaJedal = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyBRILETOR = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyPlanovanieVyroby = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyPacketa = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyRozsirenaVyroba = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyVyroba = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyDPD = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulySPS = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulySpotrebnaDan = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulySarze = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyUPS = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulymFENREVEL = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyWebObchod = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyKomodity = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyGLS = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyInrastat = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyECR = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyPF = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyObaly = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyKomis = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyVarianty = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyCPCD = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyObj = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyZberneFa = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyVyrCisla = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkFENREVELModulyFaktury = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyIndividualneCen = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyUctovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulySklad = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulySaldo = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyRozvozy = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyZapozicky = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyOdpadRecykPopl = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulySDS = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkFENREVELModulyViacnasobnePozicie = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModVytazovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTrvaleOBJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditParametre = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCPCD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKomis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObaly = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemGLS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemUPS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZberneFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVyrobneCisla = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSPS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemWebObchod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDPD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSDS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemPacketa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCalririo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layVarianty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKomodity = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySarze = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layViacPozicii = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCenniky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVyroba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layRozsirenaVyroba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPlanovanieVyroby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LabelSimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layZapozicky = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layRozvozy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layIntrastat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layOdpady = New DevExpress.XtraLayout.LayoutControlItem()
        Me.laySpotrebnaDan = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBRILETOR = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layVytazovanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTrvaleOBJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layParametre = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layReklamacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPaletoveSSCC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layBaseLinker = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BCheckEditZJO = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemDanSladNapoje = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.chkFENREVELModulyDanSladeneNapoje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyBaseLinker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditReklamacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyPaletoveSSCC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCalririo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKalkulaciaJedal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyBRILETOR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyPlanovanieVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyPacketa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyRozsirenaVyroba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyVyroba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyDPD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulySPS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulySpotrebnaDan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulySarze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyUPS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulymFENREVEL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyWebObchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyKomodity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyGLS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyInrastat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyECR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyObaly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyKomis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyVarianty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyCPCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyObj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyZberneFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyVyrCisla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyIndividualneCen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyUctovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulySklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulySaldo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyRozvozy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyZapozicky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyOdpadRecykPopl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulySDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFENREVELModulyViacnasobnePozicie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModVytazovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTrvaleOBJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditParametre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCPCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKomis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObaly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGLS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZberneFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVyrobneCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemWebObchod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDPD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPacketa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCalririo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVarianty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKomodity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layViacPozicii, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenniky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVyroba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRozsirenaVyroba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPlanovanieVyroby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelSimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZapozicky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRozvozy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layIntrastat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOdpady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySpotrebnaDan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBRILETOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVytazovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTrvaleOBJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layReklamacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPaletoveSSCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBaseLinker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDanSladNapoje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZJO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZJO)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyDanSladeneNapoje)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyBaseLinker)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditReklamacie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCalririo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKalkulaciaJedal)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyBRILETOR)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyPlanovanieVyroby)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyPacketa)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyRozsirenaVyroba)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyVyroba)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyDPD)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulySPS)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulySpotrebnaDan)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulySarze)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyUPS)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulymFENREVEL)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyWebObchod)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyKomodity)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyGLS)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyInrastat)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyECR)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyPF)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyObaly)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyKomis)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyVarianty)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyCPCD)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyObj)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyZberneFa)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyVyrCisla)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyFaktury)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyIndividualneCen)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyUctovanie)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulySklad)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulySaldo)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyRozvozy)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyZapozicky)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyOdpadRecykPopl)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulySDS)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyViacnasobnePozicie)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModVytazovanie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTrvaleOBJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditParametre)
        Me.BLayoutControl1.Controls.Add(Me.chkFENREVELModulyPaletoveSSCC)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(799, 97, 1141, 864)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'chkFENREVELModulyDanSladeneNapoje
        '
        Me.chkFENREVELModulyDanSladeneNapoje.EnterIndex = 0
        Me.chkFENREVELModulyDanSladeneNapoje.EnterStop = False
        Me.chkFENREVELModulyDanSladeneNapoje.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyDanSladeneNapoje, "chkFENREVELModulyDanSladeneNapoje")
        Me.chkFENREVELModulyDanSladeneNapoje.Name = "chkFENREVELModulyDanSladeneNapoje"
        Me.chkFENREVELModulyDanSladeneNapoje.Properties.Caption = resources.GetString("chkFENREVELModulyDanSladeneNapoje.Properties.Caption")
        Me.chkFENREVELModulyDanSladeneNapoje.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyBaseLinker
        '
        Me.chkFENREVELModulyBaseLinker.EnterIndex = 0
        Me.chkFENREVELModulyBaseLinker.EnterStop = False
        Me.chkFENREVELModulyBaseLinker.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyBaseLinker, "chkFENREVELModulyBaseLinker")
        Me.chkFENREVELModulyBaseLinker.Name = "chkFENREVELModulyBaseLinker"
        Me.chkFENREVELModulyBaseLinker.Properties.Caption = resources.GetString("chkFENREVELModulyBaseLinker.Properties.Caption")
        Me.chkFENREVELModulyBaseLinker.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyPaletoveSSCC
        '
        Me.chkFENREVELModulyPaletoveSSCC.EnterIndex = 0
        Me.chkFENREVELModulyPaletoveSSCC.EnterStop = False
        Me.chkFENREVELModulyPaletoveSSCC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyPaletoveSSCC, "chkFENREVELModulyPaletoveSSCC")
        Me.chkFENREVELModulyPaletoveSSCC.Name = "chkFENREVELModulyPaletoveSSCC"
        Me.chkFENREVELModulyPaletoveSSCC.Properties.Caption = resources.GetString("chkFENREVELModulyPaletoveSSCC.Properties.Caption")
        Me.chkFENREVELModulyPaletoveSSCC.StyleController = Me.BLayoutControl1
        '
        'BCheckEditReklamacie
        '
        Me.BCheckEditReklamacie.EnterIndex = 0
        Me.BCheckEditReklamacie.EnterStop = False
        Me.BCheckEditReklamacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditReklamacie, "BCheckEditReklamacie")
        Me.BCheckEditReklamacie.Name = "BCheckEditReklamacie"
        Me.BCheckEditReklamacie.Properties.Caption = resources.GetString("BCheckEditReklamacie.Properties.Caption")
        Me.BCheckEditReklamacie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCalririo
        '
        Me.BCheckEditCalririo.EnterIndex = 0
        Me.BCheckEditCalririo.EnterStop = False
        Me.BCheckEditCalririo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCalririo, "BCheckEditCalririo")
        Me.BCheckEditCalririo.Name = "BCheckEditCalririo"
        Me.BCheckEditCalririo.Properties.Caption = resources.GetString("BCheckEditCalririo.Properties.Caption")
        Me.BCheckEditCalririo.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKalkulaciaJedal
        '
        Me.BCheckEditKalkulaciaJedal.EnterIndex = 0
        Me.BCheckEditKalkulaciaJedal.EnterStop = False
        Me.BCheckEditKalkulaciaJedal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKalkulaciaJedal, "BCheckEditKalkulaciaJedal")
        Me.BCheckEditKalkulaciaJedal.Name = "BCheckEditKalkulaciaJedal"
        Me.BCheckEditKalkulaciaJedal.Properties.Caption = resources.GetString("BCheckEditKalkulaciaJedal.Properties.Caption")
        Me.BCheckEditKalkulaciaJedal.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyBRILETOR
        '
        Me.chkFENREVELModulyBRILETOR.EnterIndex = 0
        Me.chkFENREVELModulyBRILETOR.EnterStop = False
        Me.chkFENREVELModulyBRILETOR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyBRILETOR, "chkFENREVELModulyBRILETOR")
        Me.chkFENREVELModulyBRILETOR.Name = "chkFENREVELModulyBRILETOR"
        Me.chkFENREVELModulyBRILETOR.Properties.Caption = resources.GetString("chkFENREVELModulyBRILETOR.Properties.Caption")
        Me.chkFENREVELModulyBRILETOR.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyPlanovanieVyroby
        '
        Me.chkFENREVELModulyPlanovanieVyroby.EnterIndex = 0
        Me.chkFENREVELModulyPlanovanieVyroby.EnterStop = False
        Me.chkFENREVELModulyPlanovanieVyroby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyPlanovanieVyroby, "chkFENREVELModulyPlanovanieVyroby")
        Me.chkFENREVELModulyPlanovanieVyroby.Name = "chkFENREVELModulyPlanovanieVyroby"
        Me.chkFENREVELModulyPlanovanieVyroby.Properties.Caption = resources.GetString("chkFENREVELModulyPlanovanieVyroby.Properties.Caption")
        Me.chkFENREVELModulyPlanovanieVyroby.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyPacketa
        '
        Me.chkFENREVELModulyPacketa.EnterIndex = 0
        Me.chkFENREVELModulyPacketa.EnterStop = False
        Me.chkFENREVELModulyPacketa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyPacketa, "chkFENREVELModulyPacketa")
        Me.chkFENREVELModulyPacketa.Name = "chkFENREVELModulyPacketa"
        Me.chkFENREVELModulyPacketa.Properties.Caption = resources.GetString("chkFENREVELModulyPacketa.Properties.Caption")
        Me.chkFENREVELModulyPacketa.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyRozsirenaVyroba
        '
        Me.chkFENREVELModulyRozsirenaVyroba.EnterIndex = 0
        Me.chkFENREVELModulyRozsirenaVyroba.EnterMoveNextControl = True
        Me.chkFENREVELModulyRozsirenaVyroba.EnterStop = False
        Me.chkFENREVELModulyRozsirenaVyroba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyRozsirenaVyroba, "chkFENREVELModulyRozsirenaVyroba")
        Me.chkFENREVELModulyRozsirenaVyroba.Name = "chkFENREVELModulyRozsirenaVyroba"
        Me.chkFENREVELModulyRozsirenaVyroba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyRozsirenaVyroba.Properties.Caption = resources.GetString("chkFENREVELModulyRozsirenaVyroba.Properties.Caption")
        Me.chkFENREVELModulyRozsirenaVyroba.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyVyroba
        '
        Me.chkFENREVELModulyVyroba.EnterIndex = 0
        Me.chkFENREVELModulyVyroba.EnterMoveNextControl = True
        Me.chkFENREVELModulyVyroba.EnterStop = False
        Me.chkFENREVELModulyVyroba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyVyroba, "chkFENREVELModulyVyroba")
        Me.chkFENREVELModulyVyroba.Name = "chkFENREVELModulyVyroba"
        Me.chkFENREVELModulyVyroba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyVyroba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyVyroba.Properties.Caption = resources.GetString("chkFENREVELModulyVyroba.Properties.Caption")
        Me.chkFENREVELModulyVyroba.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyDPD
        '
        Me.chkFENREVELModulyDPD.EnterIndex = 0
        Me.chkFENREVELModulyDPD.EnterStop = False
        Me.chkFENREVELModulyDPD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyDPD, "chkFENREVELModulyDPD")
        Me.chkFENREVELModulyDPD.Name = "chkFENREVELModulyDPD"
        Me.chkFENREVELModulyDPD.Properties.Caption = resources.GetString("chkFENREVELModulyDPD.Properties.Caption")
        Me.chkFENREVELModulyDPD.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulySPS
        '
        Me.chkFENREVELModulySPS.EnterIndex = 0
        Me.chkFENREVELModulySPS.EnterStop = False
        Me.chkFENREVELModulySPS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulySPS, "chkFENREVELModulySPS")
        Me.chkFENREVELModulySPS.Name = "chkFENREVELModulySPS"
        Me.chkFENREVELModulySPS.Properties.Caption = resources.GetString("chkFENREVELModulySPS.Properties.Caption")
        Me.chkFENREVELModulySPS.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulySpotrebnaDan
        '
        Me.chkFENREVELModulySpotrebnaDan.EnterIndex = 0
        Me.chkFENREVELModulySpotrebnaDan.EnterStop = False
        Me.chkFENREVELModulySpotrebnaDan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulySpotrebnaDan, "chkFENREVELModulySpotrebnaDan")
        Me.chkFENREVELModulySpotrebnaDan.Name = "chkFENREVELModulySpotrebnaDan"
        Me.chkFENREVELModulySpotrebnaDan.Properties.Caption = resources.GetString("chkFENREVELModulySpotrebnaDan.Properties.Caption")
        Me.chkFENREVELModulySpotrebnaDan.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulySarze
        '
        Me.chkFENREVELModulySarze.EnterIndex = 0
        Me.chkFENREVELModulySarze.EnterMoveNextControl = True
        Me.chkFENREVELModulySarze.EnterStop = False
        Me.chkFENREVELModulySarze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulySarze, "chkFENREVELModulySarze")
        Me.chkFENREVELModulySarze.Name = "chkFENREVELModulySarze"
        Me.chkFENREVELModulySarze.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulySarze.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulySarze.Properties.Caption = resources.GetString("chkFENREVELModulySarze.Properties.Caption")
        Me.chkFENREVELModulySarze.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyUPS
        '
        Me.chkFENREVELModulyUPS.EnterIndex = 0
        Me.chkFENREVELModulyUPS.EnterStop = False
        Me.chkFENREVELModulyUPS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyUPS, "chkFENREVELModulyUPS")
        Me.chkFENREVELModulyUPS.Name = "chkFENREVELModulyUPS"
        Me.chkFENREVELModulyUPS.Properties.Caption = resources.GetString("chkFENREVELModulyUPS.Properties.Caption")
        Me.chkFENREVELModulyUPS.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulymFENREVEL
        '
        Me.chkFENREVELModulymFENREVEL.EnterIndex = 0
        Me.chkFENREVELModulymFENREVEL.EnterStop = False
        Me.chkFENREVELModulymFENREVEL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulymFENREVEL, "chkFENREVELModulymFENREVEL")
        Me.chkFENREVELModulymFENREVEL.Name = "chkFENREVELModulymFENREVEL"
        Me.chkFENREVELModulymFENREVEL.Properties.Caption = resources.GetString("chkFENREVELModulymFENREVEL.Properties.Caption")
        Me.chkFENREVELModulymFENREVEL.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyWebObchod
        '
        Me.chkFENREVELModulyWebObchod.EnterIndex = 0
        Me.chkFENREVELModulyWebObchod.EnterStop = False
        Me.chkFENREVELModulyWebObchod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyWebObchod, "chkFENREVELModulyWebObchod")
        Me.chkFENREVELModulyWebObchod.Name = "chkFENREVELModulyWebObchod"
        Me.chkFENREVELModulyWebObchod.Properties.Caption = resources.GetString("chkFENREVELModulyWebObchod.Properties.Caption")
        Me.chkFENREVELModulyWebObchod.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyKomodity
        '
        Me.chkFENREVELModulyKomodity.EnterIndex = 0
        Me.chkFENREVELModulyKomodity.EnterStop = False
        Me.chkFENREVELModulyKomodity.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyKomodity, "chkFENREVELModulyKomodity")
        Me.chkFENREVELModulyKomodity.Name = "chkFENREVELModulyKomodity"
        Me.chkFENREVELModulyKomodity.Properties.Caption = resources.GetString("chkFENREVELModulyKomodity.Properties.Caption")
        Me.chkFENREVELModulyKomodity.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyGLS
        '
        Me.chkFENREVELModulyGLS.EnterIndex = 0
        Me.chkFENREVELModulyGLS.EnterStop = False
        Me.chkFENREVELModulyGLS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyGLS, "chkFENREVELModulyGLS")
        Me.chkFENREVELModulyGLS.Name = "chkFENREVELModulyGLS"
        Me.chkFENREVELModulyGLS.Properties.Caption = resources.GetString("chkFENREVELModulyGLS.Properties.Caption")
        Me.chkFENREVELModulyGLS.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyInrastat
        '
        Me.chkFENREVELModulyInrastat.EnterIndex = 0
        Me.chkFENREVELModulyInrastat.EnterStop = False
        Me.chkFENREVELModulyInrastat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyInrastat, "chkFENREVELModulyInrastat")
        Me.chkFENREVELModulyInrastat.Name = "chkFENREVELModulyInrastat"
        Me.chkFENREVELModulyInrastat.Properties.Caption = resources.GetString("chkFENREVELModulyInrastat.Properties.Caption")
        Me.chkFENREVELModulyInrastat.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyECR
        '
        Me.chkFENREVELModulyECR.EnterIndex = 0
        Me.chkFENREVELModulyECR.EnterStop = False
        Me.chkFENREVELModulyECR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyECR, "chkFENREVELModulyECR")
        Me.chkFENREVELModulyECR.Name = "chkFENREVELModulyECR"
        Me.chkFENREVELModulyECR.Properties.Caption = resources.GetString("chkFENREVELModulyECR.Properties.Caption")
        Me.chkFENREVELModulyECR.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyPF
        '
        Me.chkFENREVELModulyPF.EnterIndex = 0
        Me.chkFENREVELModulyPF.EnterStop = False
        Me.chkFENREVELModulyPF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyPF, "chkFENREVELModulyPF")
        Me.chkFENREVELModulyPF.Name = "chkFENREVELModulyPF"
        Me.chkFENREVELModulyPF.Properties.Caption = resources.GetString("chkFENREVELModulyPF.Properties.Caption")
        Me.chkFENREVELModulyPF.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyObaly
        '
        Me.chkFENREVELModulyObaly.EnterIndex = 0
        Me.chkFENREVELModulyObaly.EnterMoveNextControl = True
        Me.chkFENREVELModulyObaly.EnterStop = False
        Me.chkFENREVELModulyObaly.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyObaly, "chkFENREVELModulyObaly")
        Me.chkFENREVELModulyObaly.Name = "chkFENREVELModulyObaly"
        Me.chkFENREVELModulyObaly.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyObaly.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyObaly.Properties.Caption = resources.GetString("chkFENREVELModulyObaly.Properties.Caption")
        Me.chkFENREVELModulyObaly.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyKomis
        '
        Me.chkFENREVELModulyKomis.EnterIndex = 0
        Me.chkFENREVELModulyKomis.EnterMoveNextControl = True
        Me.chkFENREVELModulyKomis.EnterStop = False
        Me.chkFENREVELModulyKomis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyKomis, "chkFENREVELModulyKomis")
        Me.chkFENREVELModulyKomis.Name = "chkFENREVELModulyKomis"
        Me.chkFENREVELModulyKomis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyKomis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyKomis.Properties.Caption = resources.GetString("chkFENREVELModulyKomis.Properties.Caption")
        Me.chkFENREVELModulyKomis.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyVarianty
        '
        Me.chkFENREVELModulyVarianty.EnterIndex = 0
        Me.chkFENREVELModulyVarianty.EnterMoveNextControl = True
        Me.chkFENREVELModulyVarianty.EnterStop = False
        Me.chkFENREVELModulyVarianty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyVarianty, "chkFENREVELModulyVarianty")
        Me.chkFENREVELModulyVarianty.Name = "chkFENREVELModulyVarianty"
        Me.chkFENREVELModulyVarianty.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyVarianty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyVarianty.Properties.Caption = resources.GetString("chkFENREVELModulyVarianty.Properties.Caption")
        Me.chkFENREVELModulyVarianty.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyCPCD
        '
        Me.chkFENREVELModulyCPCD.EnterIndex = 0
        Me.chkFENREVELModulyCPCD.EnterMoveNextControl = True
        Me.chkFENREVELModulyCPCD.EnterStop = False
        Me.chkFENREVELModulyCPCD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyCPCD, "chkFENREVELModulyCPCD")
        Me.chkFENREVELModulyCPCD.Name = "chkFENREVELModulyCPCD"
        Me.chkFENREVELModulyCPCD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyCPCD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyCPCD.Properties.Caption = resources.GetString("chkFENREVELModulyCPCD.Properties.Caption")
        Me.chkFENREVELModulyCPCD.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyObj
        '
        Me.chkFENREVELModulyObj.EnterIndex = 0
        Me.chkFENREVELModulyObj.EnterMoveNextControl = True
        Me.chkFENREVELModulyObj.EnterStop = False
        Me.chkFENREVELModulyObj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyObj, "chkFENREVELModulyObj")
        Me.chkFENREVELModulyObj.Name = "chkFENREVELModulyObj"
        Me.chkFENREVELModulyObj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyObj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyObj.Properties.Caption = resources.GetString("chkFENREVELModulyObj.Properties.Caption")
        Me.chkFENREVELModulyObj.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyZberneFa
        '
        Me.chkFENREVELModulyZberneFa.EnterIndex = 0
        Me.chkFENREVELModulyZberneFa.EnterMoveNextControl = True
        Me.chkFENREVELModulyZberneFa.EnterStop = False
        Me.chkFENREVELModulyZberneFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyZberneFa, "chkFENREVELModulyZberneFa")
        Me.chkFENREVELModulyZberneFa.Name = "chkFENREVELModulyZberneFa"
        Me.chkFENREVELModulyZberneFa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyZberneFa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyZberneFa.Properties.Caption = resources.GetString("chkFENREVELModulyZberneFa.Properties.Caption")
        Me.chkFENREVELModulyZberneFa.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyVyrCisla
        '
        Me.chkFENREVELModulyVyrCisla.EnterIndex = 0
        Me.chkFENREVELModulyVyrCisla.EnterMoveNextControl = True
        Me.chkFENREVELModulyVyrCisla.EnterStop = False
        Me.chkFENREVELModulyVyrCisla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyVyrCisla, "chkFENREVELModulyVyrCisla")
        Me.chkFENREVELModulyVyrCisla.Name = "chkFENREVELModulyVyrCisla"
        Me.chkFENREVELModulyVyrCisla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyVyrCisla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyVyrCisla.Properties.Caption = resources.GetString("chkFENREVELModulyVyrCisla.Properties.Caption")
        Me.chkFENREVELModulyVyrCisla.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyFaktury
        '
        Me.chkFENREVELModulyFaktury.EnterIndex = 0
        Me.chkFENREVELModulyFaktury.EnterMoveNextControl = True
        Me.chkFENREVELModulyFaktury.EnterStop = False
        Me.chkFENREVELModulyFaktury.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyFaktury, "chkFENREVELModulyFaktury")
        Me.chkFENREVELModulyFaktury.Name = "chkFENREVELModulyFaktury"
        Me.chkFENREVELModulyFaktury.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyFaktury.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyFaktury.Properties.Caption = resources.GetString("chkFENREVELModulyFaktury.Properties.Caption")
        Me.chkFENREVELModulyFaktury.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyIndividualneCen
        '
        Me.chkFENREVELModulyIndividualneCen.EnterIndex = 0
        Me.chkFENREVELModulyIndividualneCen.EnterMoveNextControl = True
        Me.chkFENREVELModulyIndividualneCen.EnterStop = False
        Me.chkFENREVELModulyIndividualneCen.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyIndividualneCen, "chkFENREVELModulyIndividualneCen")
        Me.chkFENREVELModulyIndividualneCen.Name = "chkFENREVELModulyIndividualneCen"
        Me.chkFENREVELModulyIndividualneCen.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyIndividualneCen.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyIndividualneCen.Properties.Caption = resources.GetString("chkFENREVELModulyIndividualneCen.Properties.Caption")
        Me.chkFENREVELModulyIndividualneCen.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyUctovanie
        '
        Me.chkFENREVELModulyUctovanie.EnterIndex = 0
        Me.chkFENREVELModulyUctovanie.EnterMoveNextControl = True
        Me.chkFENREVELModulyUctovanie.EnterStop = False
        Me.chkFENREVELModulyUctovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyUctovanie, "chkFENREVELModulyUctovanie")
        Me.chkFENREVELModulyUctovanie.Name = "chkFENREVELModulyUctovanie"
        Me.chkFENREVELModulyUctovanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyUctovanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyUctovanie.Properties.Caption = resources.GetString("chkFENREVELModulyUctovanie.Properties.Caption")
        Me.chkFENREVELModulyUctovanie.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulySklad
        '
        Me.chkFENREVELModulySklad.EnterIndex = 0
        Me.chkFENREVELModulySklad.EnterMoveNextControl = True
        Me.chkFENREVELModulySklad.EnterStop = False
        Me.chkFENREVELModulySklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulySklad, "chkFENREVELModulySklad")
        Me.chkFENREVELModulySklad.Name = "chkFENREVELModulySklad"
        Me.chkFENREVELModulySklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulySklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulySklad.Properties.Caption = resources.GetString("chkFENREVELModulySklad.Properties.Caption")
        Me.chkFENREVELModulySklad.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulySaldo
        '
        Me.chkFENREVELModulySaldo.EnterIndex = 0
        Me.chkFENREVELModulySaldo.EnterMoveNextControl = True
        Me.chkFENREVELModulySaldo.EnterStop = False
        Me.chkFENREVELModulySaldo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulySaldo, "chkFENREVELModulySaldo")
        Me.chkFENREVELModulySaldo.Name = "chkFENREVELModulySaldo"
        Me.chkFENREVELModulySaldo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulySaldo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulySaldo.Properties.Caption = resources.GetString("chkFENREVELModulySaldo.Properties.Caption")
        Me.chkFENREVELModulySaldo.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyRozvozy
        '
        Me.chkFENREVELModulyRozvozy.EnterIndex = 0
        Me.chkFENREVELModulyRozvozy.EnterMoveNextControl = True
        Me.chkFENREVELModulyRozvozy.EnterStop = False
        Me.chkFENREVELModulyRozvozy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyRozvozy, "chkFENREVELModulyRozvozy")
        Me.chkFENREVELModulyRozvozy.Name = "chkFENREVELModulyRozvozy"
        Me.chkFENREVELModulyRozvozy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkFENREVELModulyRozvozy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkFENREVELModulyRozvozy.Properties.Caption = resources.GetString("chkFENREVELModulyRozvozy.Properties.Caption")
        Me.chkFENREVELModulyRozvozy.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyZapozicky
        '
        Me.chkFENREVELModulyZapozicky.EnterIndex = 0
        Me.chkFENREVELModulyZapozicky.EnterStop = False
        Me.chkFENREVELModulyZapozicky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyZapozicky, "chkFENREVELModulyZapozicky")
        Me.chkFENREVELModulyZapozicky.Name = "chkFENREVELModulyZapozicky"
        Me.chkFENREVELModulyZapozicky.Properties.Caption = resources.GetString("chkFENREVELModulyZapozicky.Properties.Caption")
        Me.chkFENREVELModulyZapozicky.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyOdpadRecykPopl
        '
        Me.chkFENREVELModulyOdpadRecykPopl.EnterIndex = 0
        Me.chkFENREVELModulyOdpadRecykPopl.EnterStop = False
        Me.chkFENREVELModulyOdpadRecykPopl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyOdpadRecykPopl, "chkFENREVELModulyOdpadRecykPopl")
        Me.chkFENREVELModulyOdpadRecykPopl.Name = "chkFENREVELModulyOdpadRecykPopl"
        Me.chkFENREVELModulyOdpadRecykPopl.Properties.Caption = resources.GetString("chkFENREVELModulyOdpadRecykPopl.Properties.Caption")
        Me.chkFENREVELModulyOdpadRecykPopl.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulySDS
        '
        Me.chkFENREVELModulySDS.EnterIndex = 0
        Me.chkFENREVELModulySDS.EnterStop = False
        Me.chkFENREVELModulySDS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulySDS, "chkFENREVELModulySDS")
        Me.chkFENREVELModulySDS.Name = "chkFENREVELModulySDS"
        Me.chkFENREVELModulySDS.Properties.Caption = resources.GetString("chkFENREVELModulySDS.Properties.Caption")
        Me.chkFENREVELModulySDS.StyleController = Me.BLayoutControl1
        '
        'chkFENREVELModulyViacnasobnePozicie
        '
        Me.chkFENREVELModulyViacnasobnePozicie.EnterIndex = 0
        Me.chkFENREVELModulyViacnasobnePozicie.EnterStop = False
        Me.chkFENREVELModulyViacnasobnePozicie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkFENREVELModulyViacnasobnePozicie, "chkFENREVELModulyViacnasobnePozicie")
        Me.chkFENREVELModulyViacnasobnePozicie.Name = "chkFENREVELModulyViacnasobnePozicie"
        Me.chkFENREVELModulyViacnasobnePozicie.Properties.Caption = resources.GetString("chkFENREVELModulyViacnasobnePozicie.Properties.Caption")
        Me.chkFENREVELModulyViacnasobnePozicie.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModVytazovanie
        '
        Me.chkLicCrmModVytazovanie.EnterIndex = 0
        Me.chkLicCrmModVytazovanie.EnterMoveNextControl = True
        Me.chkLicCrmModVytazovanie.EnterStop = False
        Me.chkLicCrmModVytazovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModVytazovanie, "chkLicCrmModVytazovanie")
        Me.chkLicCrmModVytazovanie.Name = "chkLicCrmModVytazovanie"
        Me.chkLicCrmModVytazovanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkLicCrmModVytazovanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModVytazovanie.Properties.Caption = resources.GetString("chkLicCrmModVytazovanie.Properties.Caption")
        Me.chkLicCrmModVytazovanie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTrvaleOBJ
        '
        Me.BCheckEditTrvaleOBJ.EnterIndex = 0
        Me.BCheckEditTrvaleOBJ.EnterStop = False
        Me.BCheckEditTrvaleOBJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTrvaleOBJ, "BCheckEditTrvaleOBJ")
        Me.BCheckEditTrvaleOBJ.Name = "BCheckEditTrvaleOBJ"
        Me.BCheckEditTrvaleOBJ.Properties.Caption = resources.GetString("BCheckEditTrvaleOBJ.Properties.Caption")
        Me.BCheckEditTrvaleOBJ.StyleController = Me.BLayoutControl1
        '
        'BCheckEditParametre
        '
        Me.BCheckEditParametre.EnterIndex = 0
        Me.BCheckEditParametre.EnterStop = False
        Me.BCheckEditParametre.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditParametre, "BCheckEditParametre")
        Me.BCheckEditParametre.Name = "BCheckEditParametre"
        Me.BCheckEditParametre.Properties.Caption = resources.GetString("BCheckEditParametre.Properties.Caption")
        Me.BCheckEditParametre.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.chkFENREVELModulymFENREVEL
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 456)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(172, 34)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem14, Me.EmptySpaceItem4, Me.LayoutControlItem9, Me.layCPCD, Me.LayoutControlItem16, Me.layKomis, Me.layObaly, Me.BLayoutControlItemGLS, Me.EmptySpaceItem2, Me.BLayoutControlItemUPS, Me.layZberneFA, Me.layVyrobneCisla, Me.BLayoutControlItemSPS, Me.BLayoutControlItemWebObchod, Me.layDPD, Me.BLayoutControlItemSDS, Me.BLayoutControlItemPacketa, Me.LayoutControlItem7, Me.layCalririo, Me.SimpleLabelItem2, Me.layVarianty, Me.LayoutControlItem8, Me.LayoutControlItem6, Me.BLayoutControlItemKomodity, Me.laySarze, Me.layViacPozicii, Me.layCenniky, Me.layVyroba, Me.layRozsirenaVyroba, Me.layPlanovanieVyroby, Me.layKJ, Me.LayoutControlItem17, Me.LabelSimpleLabelItem3, Me.SimpleLabelItem4, Me.SimpleLabelItem5, Me.layZapozicky, Me.layRozvozy, Me.layIntrastat, Me.layOdpady, Me.laySpotrebnaDan, Me.BLayoutControlItemDanSladNapoje, Me.layBRILETOR, Me.SimpleLabelItem6, Me.layVytazovanie, Me.layTrvaleOBJ, Me.layParametre, Me.layReklamacie, Me.layPaletoveSSCC, Me.layBaseLinker, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(707, 632)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkFENREVELModulyFaktury
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 586)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(687, 26)
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 576)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(687, 10)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkFENREVELModulyObj
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem9.TextVisible = False
        '
        'layCPCD
        '
        Me.layCPCD.Control = Me.chkFENREVELModulyCPCD
        Me.layCPCD.Location = New System.Drawing.Point(0, 96)
        Me.layCPCD.Name = "layCPCD"
        Me.layCPCD.Size = New System.Drawing.Size(320, 24)
        Me.layCPCD.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.chkFENREVELModulyPF
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(320, 24)
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.TextVisible = False
        '
        'layKomis
        '
        Me.layKomis.Control = Me.chkFENREVELModulyKomis
        Me.layKomis.Location = New System.Drawing.Point(0, 240)
        Me.layKomis.Name = "layKomis"
        Me.layKomis.Size = New System.Drawing.Size(320, 24)
        Me.layKomis.TextVisible = False
        '
        'layObaly
        '
        Me.layObaly.Control = Me.chkFENREVELModulyObaly
        Me.layObaly.Location = New System.Drawing.Point(0, 264)
        Me.layObaly.Name = "layObaly"
        Me.layObaly.Size = New System.Drawing.Size(320, 24)
        Me.layObaly.TextVisible = False
        '
        'BLayoutControlItemGLS
        '
        Me.BLayoutControlItemGLS.Control = Me.chkFENREVELModulyGLS
        Me.BLayoutControlItemGLS.Location = New System.Drawing.Point(330, 48)
        Me.BLayoutControlItemGLS.Name = "BLayoutControlItemGLS"
        Me.BLayoutControlItemGLS.Size = New System.Drawing.Size(357, 24)
        Me.BLayoutControlItemGLS.TextVisible = False
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(320, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 576)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemUPS
        '
        Me.BLayoutControlItemUPS.Control = Me.chkFENREVELModulyUPS
        Me.BLayoutControlItemUPS.Location = New System.Drawing.Point(330, 72)
        Me.BLayoutControlItemUPS.Name = "BLayoutControlItemUPS"
        Me.BLayoutControlItemUPS.Size = New System.Drawing.Size(357, 24)
        Me.BLayoutControlItemUPS.TextVisible = False
        '
        'layZberneFA
        '
        Me.layZberneFA.Control = Me.chkFENREVELModulyZberneFa
        Me.layZberneFA.Location = New System.Drawing.Point(0, 120)
        Me.layZberneFA.Name = "layZberneFA"
        Me.layZberneFA.Size = New System.Drawing.Size(320, 24)
        Me.layZberneFA.TextVisible = False
        '
        'layVyrobneCisla
        '
        Me.layVyrobneCisla.Control = Me.chkFENREVELModulyVyrCisla
        Me.layVyrobneCisla.Location = New System.Drawing.Point(0, 384)
        Me.layVyrobneCisla.Name = "layVyrobneCisla"
        Me.layVyrobneCisla.Size = New System.Drawing.Size(320, 24)
        Me.layVyrobneCisla.TextVisible = False
        '
        'BLayoutControlItemSPS
        '
        Me.BLayoutControlItemSPS.Control = Me.chkFENREVELModulySPS
        Me.BLayoutControlItemSPS.Location = New System.Drawing.Point(330, 96)
        Me.BLayoutControlItemSPS.Name = "BLayoutControlItemSPS"
        Me.BLayoutControlItemSPS.Size = New System.Drawing.Size(357, 24)
        Me.BLayoutControlItemSPS.TextVisible = False
        '
        'BLayoutControlItemWebObchod
        '
        Me.BLayoutControlItemWebObchod.Control = Me.chkFENREVELModulyWebObchod
        Me.BLayoutControlItemWebObchod.Location = New System.Drawing.Point(0, 480)
        Me.BLayoutControlItemWebObchod.Name = "BLayoutControlItemWebObchod"
        Me.BLayoutControlItemWebObchod.Size = New System.Drawing.Size(320, 24)
        Me.BLayoutControlItemWebObchod.TextVisible = False
        '
        'layDPD
        '
        Me.layDPD.Control = Me.chkFENREVELModulyDPD
        Me.layDPD.Location = New System.Drawing.Point(330, 120)
        Me.layDPD.Name = "layDPD"
        Me.layDPD.Size = New System.Drawing.Size(357, 24)
        Me.layDPD.TextVisible = False
        '
        'BLayoutControlItemSDS
        '
        Me.BLayoutControlItemSDS.Control = Me.chkFENREVELModulySDS
        resources.ApplyResources(Me.BLayoutControlItemSDS, "BLayoutControlItemSDS")
        Me.BLayoutControlItemSDS.Location = New System.Drawing.Point(330, 144)
        Me.BLayoutControlItemSDS.Name = "BLayoutControlItemSDS"
        Me.BLayoutControlItemSDS.Size = New System.Drawing.Size(357, 24)
        Me.BLayoutControlItemSDS.TextVisible = False
        '
        'BLayoutControlItemPacketa
        '
        Me.BLayoutControlItemPacketa.Control = Me.chkFENREVELModulyPacketa
        Me.BLayoutControlItemPacketa.Location = New System.Drawing.Point(330, 168)
        Me.BLayoutControlItemPacketa.Name = "BLayoutControlItemPacketa"
        Me.BLayoutControlItemPacketa.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.BLayoutControlItemPacketa, "BLayoutControlItemPacketa")
        Me.BLayoutControlItemPacketa.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkFENREVELModulySklad
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem7.TextVisible = False
        '
        'layCalririo
        '
        Me.layCalririo.Control = Me.BCheckEditCalririo
        Me.layCalririo.Location = New System.Drawing.Point(330, 24)
        Me.layCalririo.Name = "layCalririo"
        Me.layCalririo.Size = New System.Drawing.Size(357, 24)
        Me.layCalririo.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(330, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 6, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(119, 13)
        '
        'layVarianty
        '
        Me.layVarianty.Control = Me.chkFENREVELModulyVarianty
        Me.layVarianty.Location = New System.Drawing.Point(0, 312)
        Me.layVarianty.Name = "layVarianty"
        Me.layVarianty.Size = New System.Drawing.Size(320, 24)
        Me.layVarianty.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkFENREVELModulySaldo
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkFENREVELModulyUctovanie
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItemKomodity
        '
        Me.BLayoutControlItemKomodity.Control = Me.chkFENREVELModulyKomodity
        Me.BLayoutControlItemKomodity.Location = New System.Drawing.Point(0, 192)
        Me.BLayoutControlItemKomodity.Name = "BLayoutControlItemKomodity"
        Me.BLayoutControlItemKomodity.Size = New System.Drawing.Size(320, 24)
        Me.BLayoutControlItemKomodity.TextVisible = False
        '
        'laySarze
        '
        Me.laySarze.Control = Me.chkFENREVELModulySarze
        Me.laySarze.Location = New System.Drawing.Point(0, 336)
        Me.laySarze.Name = "laySarze"
        Me.laySarze.Size = New System.Drawing.Size(320, 24)
        Me.laySarze.TextVisible = False
        '
        'layViacPozicii
        '
        Me.layViacPozicii.Control = Me.chkFENREVELModulyViacnasobnePozicie
        resources.ApplyResources(Me.layViacPozicii, "layViacPozicii")
        Me.layViacPozicii.Location = New System.Drawing.Point(0, 360)
        Me.layViacPozicii.Name = "layViacPozicii"
        Me.layViacPozicii.Size = New System.Drawing.Size(320, 24)
        Me.layViacPozicii.TextVisible = False
        '
        'layCenniky
        '
        Me.layCenniky.Control = Me.chkFENREVELModulyIndividualneCen
        resources.ApplyResources(Me.layCenniky, "layCenniky")
        Me.layCenniky.Location = New System.Drawing.Point(0, 288)
        Me.layCenniky.Name = "layCenniky"
        Me.layCenniky.Size = New System.Drawing.Size(320, 24)
        Me.layCenniky.TextVisible = False
        '
        'layVyroba
        '
        Me.layVyroba.Control = Me.chkFENREVELModulyVyroba
        Me.layVyroba.Location = New System.Drawing.Point(330, 216)
        Me.layVyroba.Name = "layVyroba"
        Me.layVyroba.Size = New System.Drawing.Size(357, 24)
        Me.layVyroba.TextVisible = False
        '
        'layRozsirenaVyroba
        '
        Me.layRozsirenaVyroba.Control = Me.chkFENREVELModulyRozsirenaVyroba
        Me.layRozsirenaVyroba.Location = New System.Drawing.Point(330, 240)
        Me.layRozsirenaVyroba.Name = "layRozsirenaVyroba"
        Me.layRozsirenaVyroba.Size = New System.Drawing.Size(357, 24)
        Me.layRozsirenaVyroba.TextVisible = False
        '
        'layPlanovanieVyroby
        '
        Me.layPlanovanieVyroby.Control = Me.chkFENREVELModulyPlanovanieVyroby
        Me.layPlanovanieVyroby.Location = New System.Drawing.Point(330, 264)
        Me.layPlanovanieVyroby.Name = "layPlanovanieVyroby"
        Me.layPlanovanieVyroby.Size = New System.Drawing.Size(357, 24)
        Me.layPlanovanieVyroby.TextVisible = False
        '
        'layKJ
        '
        Me.layKJ.Control = Me.BCheckEditKalkulaciaJedal
        Me.layKJ.Location = New System.Drawing.Point(330, 288)
        Me.layKJ.Name = "layKJ"
        Me.layKJ.Size = New System.Drawing.Size(357, 24)
        Me.layKJ.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.chkFENREVELModulyECR
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 528)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LabelSimpleLabelItem3
        '
        Me.LabelSimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LabelSimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LabelSimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LabelSimpleLabelItem3.Location = New System.Drawing.Point(330, 192)
        Me.LabelSimpleLabelItem3.Name = "LabelSimpleLabelItem3"
        Me.LabelSimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 6, 5)
        Me.LabelSimpleLabelItem3.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.LabelSimpleLabelItem3, "LabelSimpleLabelItem3")
        Me.LabelSimpleLabelItem3.TextSize = New System.Drawing.Size(119, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 6, 5)
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(320, 24)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(119, 13)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(330, 312)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 6, 5)
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(357, 24)
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(119, 13)
        '
        'layZapozicky
        '
        Me.layZapozicky.Control = Me.chkFENREVELModulyZapozicky
        resources.ApplyResources(Me.layZapozicky, "layZapozicky")
        Me.layZapozicky.Location = New System.Drawing.Point(330, 336)
        Me.layZapozicky.Name = "layZapozicky"
        Me.layZapozicky.Size = New System.Drawing.Size(357, 24)
        Me.layZapozicky.TextVisible = False
        '
        'layRozvozy
        '
        Me.layRozvozy.Control = Me.chkFENREVELModulyRozvozy
        resources.ApplyResources(Me.layRozvozy, "layRozvozy")
        Me.layRozvozy.Location = New System.Drawing.Point(330, 360)
        Me.layRozvozy.Name = "layRozvozy"
        Me.layRozvozy.Size = New System.Drawing.Size(357, 24)
        Me.layRozvozy.TextVisible = False
        '
        'layIntrastat
        '
        Me.layIntrastat.Control = Me.chkFENREVELModulyInrastat
        Me.layIntrastat.Location = New System.Drawing.Point(330, 384)
        Me.layIntrastat.Name = "layIntrastat"
        Me.layIntrastat.Size = New System.Drawing.Size(357, 24)
        Me.layIntrastat.TextVisible = False
        '
        'layOdpady
        '
        Me.layOdpady.Control = Me.chkFENREVELModulyOdpadRecykPopl
        resources.ApplyResources(Me.layOdpady, "layOdpady")
        Me.layOdpady.Location = New System.Drawing.Point(330, 408)
        Me.layOdpady.Name = "layOdpady"
        Me.layOdpady.Size = New System.Drawing.Size(357, 24)
        Me.layOdpady.TextVisible = False
        '
        'laySpotrebnaDan
        '
        Me.laySpotrebnaDan.Control = Me.chkFENREVELModulySpotrebnaDan
        Me.laySpotrebnaDan.Location = New System.Drawing.Point(330, 432)
        Me.laySpotrebnaDan.Name = "laySpotrebnaDan"
        Me.laySpotrebnaDan.Size = New System.Drawing.Size(357, 24)
        Me.laySpotrebnaDan.TextVisible = False
        '
        'layBRILETOR
        '
        Me.layBRILETOR.Control = Me.chkFENREVELModulyBRILETOR
        Me.layBRILETOR.Location = New System.Drawing.Point(330, 480)
        Me.layBRILETOR.Name = "layBRILETOR"
        Me.layBRILETOR.Size = New System.Drawing.Size(357, 24)
        Me.layBRILETOR.TextVisible = False
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 456)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 6, 5)
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(320, 24)
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(119, 13)
        '
        'layVytazovanie
        '
        Me.layVytazovanie.Control = Me.chkLicCrmModVytazovanie
        resources.ApplyResources(Me.layVytazovanie, "layVytazovanie")
        Me.layVytazovanie.Location = New System.Drawing.Point(0, 552)
        Me.layVytazovanie.Name = "layVytazovanie"
        Me.layVytazovanie.Size = New System.Drawing.Size(320, 24)
        Me.layVytazovanie.TextVisible = False
        '
        'layTrvaleOBJ
        '
        Me.layTrvaleOBJ.Control = Me.BCheckEditTrvaleOBJ
        resources.ApplyResources(Me.layTrvaleOBJ, "layTrvaleOBJ")
        Me.layTrvaleOBJ.Location = New System.Drawing.Point(330, 504)
        Me.layTrvaleOBJ.Name = "layTrvaleOBJ"
        Me.layTrvaleOBJ.Size = New System.Drawing.Size(357, 24)
        Me.layTrvaleOBJ.TextVisible = False
        '
        'layParametre
        '
        Me.layParametre.Control = Me.BCheckEditParametre
        resources.ApplyResources(Me.layParametre, "layParametre")
        Me.layParametre.Location = New System.Drawing.Point(0, 408)
        Me.layParametre.Name = "layParametre"
        Me.layParametre.Size = New System.Drawing.Size(320, 24)
        Me.layParametre.TextVisible = False
        '
        'layReklamacie
        '
        Me.layReklamacie.Control = Me.BCheckEditReklamacie
        Me.layReklamacie.Location = New System.Drawing.Point(330, 528)
        Me.layReklamacie.Name = "layReklamacie"
        Me.layReklamacie.Size = New System.Drawing.Size(357, 24)
        Me.layReklamacie.TextVisible = False
        '
        'layPaletoveSSCC
        '
        Me.layPaletoveSSCC.Control = Me.chkFENREVELModulyPaletoveSSCC
        Me.layPaletoveSSCC.Location = New System.Drawing.Point(330, 552)
        Me.layPaletoveSSCC.Name = "layPaletoveSSCC"
        Me.layPaletoveSSCC.Text = resources.GetString("layPaletoveSSCC.Text")
        Me.layPaletoveSSCC.Size = New System.Drawing.Size(357, 24)
        Me.layPaletoveSSCC.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(330, 552)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(357, 24)
        '
        'BLayoutControlItemDanSladNapoje
        '
        Me.BLayoutControlItemDanSladNapoje.Control = Me.chkFENREVELModulyDanSladeneNapoje
        Me.BLayoutControlItemDanSladNapoje.Location = New System.Drawing.Point(330, 456)
        Me.BLayoutControlItemDanSladNapoje.Name = "BLayoutControlItemDanSladNapoje"
        Me.BLayoutControlItemDanSladNapoje.Size = New System.Drawing.Size(357, 24)
        Me.BLayoutControlItemDanSladNapoje.TextVisible = False
        '
        'layBaseLinker
        '
        Me.layBaseLinker.Control = Me.chkFENREVELModulyBaseLinker
        Me.layBaseLinker.Location = New System.Drawing.Point(0, 504)
        Me.layBaseLinker.Name = "layBaseLinker"
        Me.layBaseLinker.Size = New System.Drawing.Size(320, 24)
        Me.layBaseLinker.TextVisible = False
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(354, 336)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 6, 5)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(350, 24)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(180, 13)
        '
        'BCheckEditZJO
        '
        Me.BCheckEditZJO.EnterIndex = 0
        Me.BCheckEditZJO.EnterStop = False
        Me.BCheckEditZJO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZJO, "BCheckEditZJO")
        Me.BCheckEditZJO.Name = "BCheckEditZJO"
        Me.BCheckEditZJO.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditZJO.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditZJO
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 432)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(320, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'parFENREVELModuly
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parFENREVELModuly"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.chkFENREVELModulyDanSladeneNapoje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyBaseLinker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditReklamacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyPaletoveSSCC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCalririo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKalkulaciaJedal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyBRILETOR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyPlanovanieVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyPacketa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyRozsirenaVyroba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyVyroba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyDPD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulySPS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulySpotrebnaDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulySarze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyUPS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulymFENREVEL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyWebObchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyKomodity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyGLS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyInrastat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyECR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyObaly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyKomis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyVarianty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyCPCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyZberneFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyVyrCisla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyIndividualneCen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyUctovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulySklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulySaldo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyRozvozy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyZapozicky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyOdpadRecykPopl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulySDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFENREVELModulyViacnasobnePozicie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModVytazovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTrvaleOBJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditParametre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCPCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKomis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObaly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGLS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZberneFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVyrobneCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemWebObchod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDPD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPacketa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCalririo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVarianty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKomodity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layViacPozicii, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenniky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVyroba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRozsirenaVyroba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPlanovanieVyroby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelSimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZapozicky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRozvozy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layIntrastat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOdpady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySpotrebnaDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBRILETOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVytazovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTrvaleOBJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layReklamacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPaletoveSSCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBaseLinker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZJO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDanSladNapoje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
