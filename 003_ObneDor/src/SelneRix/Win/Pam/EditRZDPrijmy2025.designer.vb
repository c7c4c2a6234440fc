Namespace EcoSun.Win.Pam
Partial Class EditRZDPrijmy2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRZDPrijmy2025))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNenapocitavat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditDanovyBonus11 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus09 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus08 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus12 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus10 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus07 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus7_12 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditOdoslanePotvrdenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabel22 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel21 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel20 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel19 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel18 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel17 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel16 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel15 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel14 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel13 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel12 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel11 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel10 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel9 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel8 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel7 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel6 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel5 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel4 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel3 = New ObneDor.Fw.Win.bLabel()
        Me.BCalcEditRekreacia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlnenieNaUbyt = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemDo500o = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemDo500n = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit14Plat = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit13Plat = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditMesiaceZuctovania = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditVlastnaFirma = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPocetDeti = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevkyDDS = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaNCZD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUhrnPreddavkov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BCalcEditCiastkovyZD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPoistneZahranicie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPoistneZdravotne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPoistneSocialne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijem2000 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPoistne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BCalcEditPrijem200 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemProdukt = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemZahranicie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemDohody = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditZamestnavatel = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPrijem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditRekreaciaMR = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSportovaCinnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus01 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus06 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus02 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus03 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus04 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus05 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPRijemProdukt = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrijem01 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamestnavatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrijemDohody = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrijemZahranicie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPoistne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCSocialne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZdravotne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPoistneZahr = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCCiastkovyZaklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCUhrnPreddavkov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrispevkyDDS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDanovyBonus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPocetDeti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LCPrijemDO200 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrijemDo2000 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LCNCZD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciJul = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciDecember = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciAugust = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciSeptember = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciOktober = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciNovember = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciJul1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciAugust1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciSeptember1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciOktober1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciNovember1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciDecember1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNenapocitavat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus7_12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdoslanePotvrdenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRekreacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlnenieNaUbyt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemDo500o.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemDo500n.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit14Plat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit13Plat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMesiaceZuctovania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVlastnaFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetDeti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevkyDDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaNCZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhrnPreddavkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastkovyZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneZahranicie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneZdravotne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneSocialne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijem2000.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijem200.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemProdukt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemZahranicie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemDohody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRekreaciaMR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSportovaCinnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPRijemProdukt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrijem01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamestnavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrijemDohody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrijemZahranicie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPoistne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSocialne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZdravotne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPoistneZahr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCCiastkovyZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCUhrnPreddavkov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrispevkyDDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDanovyBonus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPocetDeti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrijemDO200, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrijemDo2000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNCZD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciJul, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDecember, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAugust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSeptember, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOktober, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNovember, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciJul1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAugust1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSeptember1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOktober1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNovember1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDecember1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BarManagerEdit
        '
        Me.BarManagerEdit.DockWindowTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 569)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 64)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(725, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNenapocitavat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus11)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus09)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus08)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus12)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus10)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus07)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus7_12)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdoslanePotvrdenie)
        Me.BLayoutControl1.Controls.Add(Me.BLabel22)
        Me.BLayoutControl1.Controls.Add(Me.BLabel21)
        Me.BLayoutControl1.Controls.Add(Me.BLabel20)
        Me.BLayoutControl1.Controls.Add(Me.BLabel19)
        Me.BLayoutControl1.Controls.Add(Me.BLabel18)
        Me.BLayoutControl1.Controls.Add(Me.BLabel17)
        Me.BLayoutControl1.Controls.Add(Me.BLabel16)
        Me.BLayoutControl1.Controls.Add(Me.BLabel15)
        Me.BLayoutControl1.Controls.Add(Me.BLabel14)
        Me.BLayoutControl1.Controls.Add(Me.BLabel13)
        Me.BLayoutControl1.Controls.Add(Me.BLabel12)
        Me.BLayoutControl1.Controls.Add(Me.BLabel11)
        Me.BLayoutControl1.Controls.Add(Me.BLabel10)
        Me.BLayoutControl1.Controls.Add(Me.BLabel9)
        Me.BLayoutControl1.Controls.Add(Me.BLabel8)
        Me.BLayoutControl1.Controls.Add(Me.BLabel7)
        Me.BLayoutControl1.Controls.Add(Me.BLabel6)
        Me.BLayoutControl1.Controls.Add(Me.BLabel5)
        Me.BLayoutControl1.Controls.Add(Me.BLabel4)
        Me.BLayoutControl1.Controls.Add(Me.BLabel3)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRekreacia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlnenieNaUbyt)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemDo500o)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemDo500n)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit14Plat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit13Plat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMesiaceZuctovania)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVlastnaFirma)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetDeti)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevkyDDS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaNCZD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUhrnPreddavkov)
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastkovyZD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneZahranicie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneZdravotne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneSocialne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijem2000)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistne)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijem200)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemProdukt)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemZahranicie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemDohody)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZamestnavatel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRekreaciaMR)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSportovaCinnost)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus01)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus06)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus02)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus03)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus04)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus05)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem7, Me.BLayoutControlItem30, Me.LCPRijemProdukt, Me.BLayoutControlItem15})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1981, 330, 506, 558)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(725, 545)
        Me.BLayoutControl1.TabIndex = 10
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditNenapocitavat
        '
        Me.BCheckEditNenapocitavat.EnterIndex = 0
        Me.BCheckEditNenapocitavat.EnterStop = False
        Me.BCheckEditNenapocitavat.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNenapocitavat.Location = New System.Drawing.Point(549, 671)
        Me.BCheckEditNenapocitavat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNenapocitavat.Name = "BCheckEditNenapocitavat"
        Me.BCheckEditNenapocitavat.Properties.Caption = "Nenapočítať opakovane"
        Me.BCheckEditNenapocitavat.Size = New System.Drawing.Size(154, 20)
        Me.BCheckEditNenapocitavat.StyleController = Me.BLayoutControl1
        Me.BCheckEditNenapocitavat.TabIndex = 62
        '
        'BCalcEditDanovyBonus11
        '
        Me.BCalcEditDanovyBonus11.EnterIndex = 0
        Me.BCalcEditDanovyBonus11.EnterStop = False
        Me.BCalcEditDanovyBonus11.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus11.Location = New System.Drawing.Point(486, 610)
        Me.BCalcEditDanovyBonus11.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyBonus11.Name = "BCalcEditDanovyBonus11"
        Me.BCalcEditDanovyBonus11.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus11.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus11.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus11.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus11.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus11.TabIndex = 61
        Me.BCalcEditDanovyBonus11.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus09
        '
        Me.BCalcEditDanovyBonus09.EnterIndex = 0
        Me.BCalcEditDanovyBonus09.EnterStop = False
        Me.BCalcEditDanovyBonus09.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus09.Location = New System.Drawing.Point(262, 610)
        Me.BCalcEditDanovyBonus09.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyBonus09.Name = "BCalcEditDanovyBonus09"
        Me.BCalcEditDanovyBonus09.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus09.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus09.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus09.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus09.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus09.TabIndex = 60
        Me.BCalcEditDanovyBonus09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus08
        '
        Me.BCalcEditDanovyBonus08.EnterIndex = 0
        Me.BCalcEditDanovyBonus08.EnterStop = False
        Me.BCalcEditDanovyBonus08.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus08.Location = New System.Drawing.Point(150, 610)
        Me.BCalcEditDanovyBonus08.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyBonus08.Name = "BCalcEditDanovyBonus08"
        Me.BCalcEditDanovyBonus08.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus08.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus08.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus08.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus08.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus08.TabIndex = 59
        Me.BCalcEditDanovyBonus08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus12
        '
        Me.BCalcEditDanovyBonus12.EnterIndex = 0
        Me.BCalcEditDanovyBonus12.EnterStop = False
        Me.BCalcEditDanovyBonus12.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus12.Location = New System.Drawing.Point(598, 610)
        Me.BCalcEditDanovyBonus12.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyBonus12.Name = "BCalcEditDanovyBonus12"
        Me.BCalcEditDanovyBonus12.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus12.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus12.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus12.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus12.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus12.TabIndex = 58
        Me.BCalcEditDanovyBonus12.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus10
        '
        Me.BCalcEditDanovyBonus10.EnterIndex = 0
        Me.BCalcEditDanovyBonus10.EnterStop = False
        Me.BCalcEditDanovyBonus10.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus10.Location = New System.Drawing.Point(374, 610)
        Me.BCalcEditDanovyBonus10.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyBonus10.Name = "BCalcEditDanovyBonus10"
        Me.BCalcEditDanovyBonus10.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus10.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus10.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus10.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus10.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus10.TabIndex = 57
        Me.BCalcEditDanovyBonus10.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus07
        '
        Me.BCalcEditDanovyBonus07.EnterIndex = 0
        Me.BCalcEditDanovyBonus07.EnterStop = False
        Me.BCalcEditDanovyBonus07.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus07.Location = New System.Drawing.Point(38, 610)
        Me.BCalcEditDanovyBonus07.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyBonus07.Name = "BCalcEditDanovyBonus07"
        Me.BCalcEditDanovyBonus07.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus07.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus07.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus07.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus07.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus07.TabIndex = 56
        Me.BCalcEditDanovyBonus07.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus7_12
        '
        Me.BCalcEditDanovyBonus7_12.EnterIndex = 0
        Me.BCalcEditDanovyBonus7_12.EnterStop = False
        Me.BCalcEditDanovyBonus7_12.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus7_12.Location = New System.Drawing.Point(587, 449)
        Me.BCalcEditDanovyBonus7_12.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyBonus7_12.Name = "BCalcEditDanovyBonus7_12"
        Me.BCalcEditDanovyBonus7_12.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus7_12.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus7_12.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus7_12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus7_12.Size = New System.Drawing.Size(148, 20)
        Me.BCalcEditDanovyBonus7_12.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus7_12.TabIndex = 55
        Me.BCalcEditDanovyBonus7_12.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditOdoslanePotvrdenie
        '
        Me.BCheckEditOdoslanePotvrdenie.EnterIndex = 0
        Me.BCheckEditOdoslanePotvrdenie.EnterStop = False
        Me.BCheckEditOdoslanePotvrdenie.HodnotaAutomatickyPamatat = False
        Me.BCheckEditOdoslanePotvrdenie.Location = New System.Drawing.Point(240, 671)
        Me.BCheckEditOdoslanePotvrdenie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOdoslanePotvrdenie.Name = "BCheckEditOdoslanePotvrdenie"
        Me.BCheckEditOdoslanePotvrdenie.Properties.Caption = "Potvrdenie pre RZD vytvorené a odoslané zamestnancovi"
        Me.BCheckEditOdoslanePotvrdenie.Size = New System.Drawing.Size(299, 20)
        Me.BCheckEditOdoslanePotvrdenie.StyleController = Me.BLayoutControl1
        Me.BCheckEditOdoslanePotvrdenie.TabIndex = 54
        '
        'BLabel22
        '
        Me.BLabel22.Location = New System.Drawing.Point(5, 482)
        Me.BLabel22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel22.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel22.Name = "BLabel22"
        Me.BLabel22.Size = New System.Drawing.Size(20, 16)
        Me.BLabel22.TabIndex = 53
        Me.BLabel22.Text = "13"
        '
        'BLabel21
        '
        Me.BLabel21.Location = New System.Drawing.Point(5, 386)
        Me.BLabel21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel21.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel21.Name = "BLabel21"
        Me.BLabel21.Size = New System.Drawing.Size(20, 16)
        Me.BLabel21.TabIndex = 52
        Me.BLabel21.Text = "09"
        '
        'BLabel20
        '
        Me.BLabel20.Location = New System.Drawing.Point(5, 410)
        Me.BLabel20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel20.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel20.Name = "BLabel20"
        Me.BLabel20.Size = New System.Drawing.Size(20, 16)
        Me.BLabel20.TabIndex = 51
        Me.BLabel20.Text = "10"
        '
        'BLabel19
        '
        Me.BLabel19.Location = New System.Drawing.Point(5, 458)
        Me.BLabel19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel19.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel19.Name = "BLabel19"
        Me.BLabel19.Size = New System.Drawing.Size(20, 16)
        Me.BLabel19.TabIndex = 50
        Me.BLabel19.Text = "12"
        '
        'BLabel18
        '
        Me.BLabel18.Location = New System.Drawing.Point(5, 434)
        Me.BLabel18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel18.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel18.Name = "BLabel18"
        Me.BLabel18.Size = New System.Drawing.Size(20, 16)
        Me.BLabel18.TabIndex = 49
        Me.BLabel18.Text = "11"
        '
        'BLabel17
        '
        Me.BLabel17.Location = New System.Drawing.Point(5, 338)
        Me.BLabel17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel17.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel17.Name = "BLabel17"
        Me.BLabel17.Size = New System.Drawing.Size(20, 16)
        Me.BLabel17.TabIndex = 48
        Me.BLabel17.Text = "07a"
        '
        'BLabel16
        '
        Me.BLabel16.Location = New System.Drawing.Point(5, 314)
        Me.BLabel16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel16.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel16.Name = "BLabel16"
        Me.BLabel16.Size = New System.Drawing.Size(20, 16)
        Me.BLabel16.TabIndex = 47
        Me.BLabel16.Text = "07"
        '
        'BLabel15
        '
        Me.BLabel15.Location = New System.Drawing.Point(5, 362)
        Me.BLabel15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel15.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel15.Name = "BLabel15"
        Me.BLabel15.Size = New System.Drawing.Size(20, 16)
        Me.BLabel15.TabIndex = 46
        Me.BLabel15.Text = "08"
        '
        'BLabel14
        '
        Me.BLabel14.Location = New System.Drawing.Point(5, 290)
        Me.BLabel14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel14.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel14.Name = "BLabel14"
        Me.BLabel14.Size = New System.Drawing.Size(20, 16)
        Me.BLabel14.TabIndex = 45
        Me.BLabel14.Text = "06"
        '
        'BLabel13
        '
        Me.BLabel13.Location = New System.Drawing.Point(5, 266)
        Me.BLabel13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel13.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel13.Name = "BLabel13"
        Me.BLabel13.Size = New System.Drawing.Size(20, 16)
        Me.BLabel13.TabIndex = 44
        Me.BLabel13.Text = "05"
        '
        'BLabel12
        '
        Me.BLabel12.Location = New System.Drawing.Point(5, 242)
        Me.BLabel12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel12.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel12.Name = "BLabel12"
        Me.BLabel12.Size = New System.Drawing.Size(20, 16)
        Me.BLabel12.TabIndex = 43
        Me.BLabel12.Text = "04"
        '
        'BLabel11
        '
        Me.BLabel11.Location = New System.Drawing.Point(5, 218)
        Me.BLabel11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel11.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel11.Name = "BLabel11"
        Me.BLabel11.Size = New System.Drawing.Size(20, 16)
        Me.BLabel11.TabIndex = 42
        Me.BLabel11.Text = "03"
        '
        'BLabel10
        '
        Me.BLabel10.Location = New System.Drawing.Point(5, 98)
        Me.BLabel10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel10.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel10.Name = "BLabel10"
        Me.BLabel10.Size = New System.Drawing.Size(20, 16)
        Me.BLabel10.TabIndex = 41
        Me.BLabel10.Text = "01b"
        '
        'BLabel9
        '
        Me.BLabel9.Location = New System.Drawing.Point(5, 122)
        Me.BLabel9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel9.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel9.Name = "BLabel9"
        Me.BLabel9.Size = New System.Drawing.Size(28, 16)
        Me.BLabel9.TabIndex = 40
        Me.BLabel9.Text = "01c"
        '
        'BLabel8
        '
        Me.BLabel8.Location = New System.Drawing.Point(5, 122)
        Me.BLabel8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel8.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel8.Name = "BLabel8"
        Me.BLabel8.Size = New System.Drawing.Size(20, 16)
        Me.BLabel8.TabIndex = 39
        Me.BLabel8.Text = "02"
        '
        'BLabel7
        '
        Me.BLabel7.Location = New System.Drawing.Point(5, 146)
        Me.BLabel7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel7.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel7.Name = "BLabel7"
        Me.BLabel7.Size = New System.Drawing.Size(20, 16)
        Me.BLabel7.TabIndex = 38
        Me.BLabel7.Text = "02a"
        '
        'BLabel6
        '
        Me.BLabel6.Location = New System.Drawing.Point(5, 170)
        Me.BLabel6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel6.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel6.Name = "BLabel6"
        Me.BLabel6.Size = New System.Drawing.Size(20, 16)
        Me.BLabel6.TabIndex = 37
        Me.BLabel6.Text = "02b"
        '
        'BLabel5
        '
        Me.BLabel5.Location = New System.Drawing.Point(5, 194)
        Me.BLabel5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel5.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel5.Name = "BLabel5"
        Me.BLabel5.Size = New System.Drawing.Size(20, 16)
        Me.BLabel5.TabIndex = 36
        Me.BLabel5.Text = "02c"
        '
        'BLabel4
        '
        Me.BLabel4.Location = New System.Drawing.Point(5, 74)
        Me.BLabel4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel4.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel4.Name = "BLabel4"
        Me.BLabel4.Size = New System.Drawing.Size(20, 16)
        Me.BLabel4.TabIndex = 35
        Me.BLabel4.Text = "01a"
        '
        'BLabel3
        '
        Me.BLabel3.Location = New System.Drawing.Point(5, 50)
        Me.BLabel3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BLabel3.MaximumSize = New System.Drawing.Size(0, 16)
        Me.BLabel3.Name = "BLabel3"
        Me.BLabel3.Size = New System.Drawing.Size(20, 16)
        Me.BLabel3.TabIndex = 34
        Me.BLabel3.Text = "01"
        Me.BLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BCalcEditRekreacia
        '
        Me.BCalcEditRekreacia.EnterIndex = 0
        Me.BCalcEditRekreacia.EnterStop = False
        Me.BCalcEditRekreacia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRekreacia.Location = New System.Drawing.Point(579, 314)
        Me.BCalcEditRekreacia.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRekreacia.Name = "BCalcEditRekreacia"
        Me.BCalcEditRekreacia.NemenitDisabledColor = False
        Me.BCalcEditRekreacia.NezobrazovatKalkulacku = True
        Me.BCalcEditRekreacia.NezobrazovatNulu = False
        Me.BCalcEditRekreacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRekreacia.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditRekreacia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRekreacia.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditRekreacia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRekreacia.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditRekreacia.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditRekreacia.StyleController = Me.BLayoutControl1
        Me.BCalcEditRekreacia.TabIndex = 33
        Me.BCalcEditRekreacia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlnenieNaUbyt
        '
        Me.BCalcEditPlnenieNaUbyt.EnterIndex = 0
        Me.BCalcEditPlnenieNaUbyt.EnterStop = False
        Me.BCalcEditPlnenieNaUbyt.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlnenieNaUbyt.Location = New System.Drawing.Point(186, 429)
        Me.BCalcEditPlnenieNaUbyt.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlnenieNaUbyt.Name = "BCalcEditPlnenieNaUbyt"
        Me.BCalcEditPlnenieNaUbyt.NemenitDisabledColor = False
        Me.BCalcEditPlnenieNaUbyt.NezobrazovatKalkulacku = True
        Me.BCalcEditPlnenieNaUbyt.NezobrazovatNulu = False
        Me.BCalcEditPlnenieNaUbyt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlnenieNaUbyt.Size = New System.Drawing.Size(350, 20)
        Me.BCalcEditPlnenieNaUbyt.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlnenieNaUbyt.TabIndex = 32
        Me.BCalcEditPlnenieNaUbyt.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemDo500o
        '
        Me.BCalcEditPrijemDo500o.EnterIndex = 0
        Me.BCalcEditPrijemDo500o.EnterStop = False
        Me.BCalcEditPrijemDo500o.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemDo500o.Location = New System.Drawing.Point(579, 386)
        Me.BCalcEditPrijemDo500o.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemDo500o.Name = "BCalcEditPrijemDo500o"
        Me.BCalcEditPrijemDo500o.NemenitDisabledColor = False
        Me.BCalcEditPrijemDo500o.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemDo500o.NezobrazovatNulu = False
        Me.BCalcEditPrijemDo500o.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemDo500o.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijemDo500o.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijemDo500o.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijemDo500o.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijemDo500o.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPrijemDo500o.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditPrijemDo500o.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemDo500o.TabIndex = 31
        Me.BCalcEditPrijemDo500o.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemDo500n
        '
        Me.BCalcEditPrijemDo500n.EnterIndex = 0
        Me.BCalcEditPrijemDo500n.EnterStop = False
        Me.BCalcEditPrijemDo500n.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemDo500n.Location = New System.Drawing.Point(216, 328)
        Me.BCalcEditPrijemDo500n.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemDo500n.Name = "BCalcEditPrijemDo500n"
        Me.BCalcEditPrijemDo500n.NemenitDisabledColor = False
        Me.BCalcEditPrijemDo500n.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemDo500n.NezobrazovatNulu = False
        Me.BCalcEditPrijemDo500n.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemDo500n.Size = New System.Drawing.Size(171, 20)
        Me.BCalcEditPrijemDo500n.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemDo500n.TabIndex = 30
        Me.BCalcEditPrijemDo500n.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEdit14Plat
        '
        Me.BCalcEdit14Plat.EnterIndex = 0
        Me.BCalcEdit14Plat.EnterStop = False
        Me.BCalcEdit14Plat.HodnotaAutomatickyPamatat = False
        Me.BCalcEdit14Plat.Location = New System.Drawing.Point(257, 142)
        Me.BCalcEdit14Plat.MenuManager = Me.BarManagerEdit
        Me.BCalcEdit14Plat.Name = "BCalcEdit14Plat"
        Me.BCalcEdit14Plat.NemenitDisabledColor = False
        Me.BCalcEdit14Plat.NezobrazovatKalkulacku = True
        Me.BCalcEdit14Plat.NezobrazovatNulu = False
        Me.BCalcEdit14Plat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEdit14Plat.Size = New System.Drawing.Size(130, 20)
        Me.BCalcEdit14Plat.StyleController = Me.BLayoutControl1
        Me.BCalcEdit14Plat.TabIndex = 29
        Me.BCalcEdit14Plat.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEdit13Plat
        '
        Me.BCalcEdit13Plat.EnterIndex = 0
        Me.BCalcEdit13Plat.EnterStop = False
        Me.BCalcEdit13Plat.HodnotaAutomatickyPamatat = False
        Me.BCalcEdit13Plat.Location = New System.Drawing.Point(257, 142)
        Me.BCalcEdit13Plat.MenuManager = Me.BarManagerEdit
        Me.BCalcEdit13Plat.Name = "BCalcEdit13Plat"
        Me.BCalcEdit13Plat.NemenitDisabledColor = False
        Me.BCalcEdit13Plat.NezobrazovatKalkulacku = True
        Me.BCalcEdit13Plat.NezobrazovatNulu = False
        Me.BCalcEdit13Plat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEdit13Plat.Size = New System.Drawing.Size(130, 20)
        Me.BCalcEdit13Plat.StyleController = Me.BLayoutControl1
        Me.BCalcEdit13Plat.TabIndex = 28
        Me.BCalcEdit13Plat.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditMesiaceZuctovania
        '
        Me.BTextEditMesiaceZuctovania.EnterIndex = 0
        Me.BTextEditMesiaceZuctovania.EnterStop = False
        Me.BTextEditMesiaceZuctovania.HodnotaAutomatickyPamatat = False
        Me.BTextEditMesiaceZuctovania.Location = New System.Drawing.Point(579, 458)
        Me.BTextEditMesiaceZuctovania.MenuManager = Me.BarManagerEdit
        Me.BTextEditMesiaceZuctovania.Name = "BTextEditMesiaceZuctovania"
        Me.BTextEditMesiaceZuctovania.NoUpAndDown = True
        Me.BTextEditMesiaceZuctovania.ReadOnlyKeepNormalColors = True
        Me.BTextEditMesiaceZuctovania.Size = New System.Drawing.Size(124, 20)
        Me.BTextEditMesiaceZuctovania.StyleController = Me.BLayoutControl1
        Me.BTextEditMesiaceZuctovania.TabIndex = 26
        '
        'BCheckEditVlastnaFirma
        '
        Me.BCheckEditVlastnaFirma.EnterIndex = 0
        Me.BCheckEditVlastnaFirma.EnterStop = False
        Me.BCheckEditVlastnaFirma.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVlastnaFirma.Location = New System.Drawing.Point(5, 671)
        Me.BCheckEditVlastnaFirma.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVlastnaFirma.Name = "BCheckEditVlastnaFirma"
        Me.BCheckEditVlastnaFirma.Properties.Caption = "Uvedené údaje sú príjmy vlastnej firmy"
        Me.BCheckEditVlastnaFirma.Size = New System.Drawing.Size(225, 20)
        Me.BCheckEditVlastnaFirma.StyleController = Me.BLayoutControl1
        Me.BCheckEditVlastnaFirma.TabIndex = 25
        '
        'BCalcEditPocetDeti
        '
        Me.BCalcEditPocetDeti.EnterIndex = 0
        Me.BCalcEditPocetDeti.EnterStop = False
        Me.BCalcEditPocetDeti.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetDeti.Location = New System.Drawing.Point(600, 637)
        Me.BCalcEditPocetDeti.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetDeti.Name = "BCalcEditPocetDeti"
        Me.BCalcEditPocetDeti.NemenitDisabledColor = False
        Me.BCalcEditPocetDeti.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetDeti.NezobrazovatNulu = False
        Me.BCalcEditPocetDeti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetDeti.Properties.DisplayFormat.FormatString = "### ### ##0"
        Me.BCalcEditPocetDeti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocetDeti.Properties.EditFormat.FormatString = "### ### ##0"
        Me.BCalcEditPocetDeti.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocetDeti.Properties.MaskSettings.Set("mask", "### ### ##0")
        Me.BCalcEditPocetDeti.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditPocetDeti.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetDeti.TabIndex = 24
        Me.BCalcEditPocetDeti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus
        '
        Me.BCalcEditDanovyBonus.EnterIndex = 0
        Me.BCalcEditDanovyBonus.EnterStop = False
        Me.BCalcEditDanovyBonus.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus.Location = New System.Drawing.Point(579, 482)
        Me.BCalcEditDanovyBonus.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyBonus.Name = "BCalcEditDanovyBonus"
        Me.BCalcEditDanovyBonus.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditDanovyBonus.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanovyBonus.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditDanovyBonus.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanovyBonus.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditDanovyBonus.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditDanovyBonus.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus.TabIndex = 23
        Me.BCalcEditDanovyBonus.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevkyDDS
        '
        Me.BCalcEditPrispevkyDDS.EnterIndex = 0
        Me.BCalcEditPrispevkyDDS.EnterStop = False
        Me.BCalcEditPrispevkyDDS.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevkyDDS.Location = New System.Drawing.Point(579, 434)
        Me.BCalcEditPrispevkyDDS.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrispevkyDDS.Name = "BCalcEditPrispevkyDDS"
        Me.BCalcEditPrispevkyDDS.NemenitDisabledColor = False
        Me.BCalcEditPrispevkyDDS.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevkyDDS.NezobrazovatNulu = False
        Me.BCalcEditPrispevkyDDS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevkyDDS.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrispevkyDDS.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrispevkyDDS.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrispevkyDDS.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrispevkyDDS.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPrispevkyDDS.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditPrispevkyDDS.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevkyDDS.TabIndex = 22
        Me.BCalcEditPrispevkyDDS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaNCZD
        '
        Me.BCalcEditSumaNCZD.EnterIndex = 0
        Me.BCalcEditSumaNCZD.EnterStop = False
        Me.BCalcEditSumaNCZD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaNCZD.Location = New System.Drawing.Point(579, 410)
        Me.BCalcEditSumaNCZD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaNCZD.Name = "BCalcEditSumaNCZD"
        Me.BCalcEditSumaNCZD.NemenitDisabledColor = False
        Me.BCalcEditSumaNCZD.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaNCZD.NezobrazovatNulu = False
        Me.BCalcEditSumaNCZD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSumaNCZD.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditSumaNCZD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaNCZD.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditSumaNCZD.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaNCZD.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditSumaNCZD.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditSumaNCZD.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaNCZD.TabIndex = 20
        Me.BCalcEditSumaNCZD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhrnPreddavkov
        '
        Me.BCalcEditUhrnPreddavkov.EnterIndex = 0
        Me.BCalcEditUhrnPreddavkov.EnterStop = False
        Me.BCalcEditUhrnPreddavkov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnPreddavkov.Location = New System.Drawing.Point(579, 242)
        Me.BCalcEditUhrnPreddavkov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUhrnPreddavkov.Name = "BCalcEditUhrnPreddavkov"
        Me.BCalcEditUhrnPreddavkov.NemenitDisabledColor = False
        Me.BCalcEditUhrnPreddavkov.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrnPreddavkov.NezobrazovatNulu = False
        Me.BCalcEditUhrnPreddavkov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUhrnPreddavkov.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditUhrnPreddavkov.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPreddavkov.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditUhrnPreddavkov.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPreddavkov.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditUhrnPreddavkov.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditUhrnPreddavkov.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnPreddavkov.TabIndex = 19
        Me.BCalcEditUhrnPreddavkov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel2
        '
        Me.BLabel2.Location = New System.Drawing.Point(35, 146)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Size = New System.Drawing.Size(32, 68)
        Me.BLabel2.TabIndex = 18
        Me.BLabel2.Text = "z toho"
        Me.BLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BCalcEditCiastkovyZD
        '
        Me.BCalcEditCiastkovyZD.EnterIndex = 0
        Me.BCalcEditCiastkovyZD.EnterStop = False
        Me.BCalcEditCiastkovyZD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCiastkovyZD.Location = New System.Drawing.Point(579, 218)
        Me.BCalcEditCiastkovyZD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCiastkovyZD.Name = "BCalcEditCiastkovyZD"
        Me.BCalcEditCiastkovyZD.NemenitDisabledColor = False
        Me.BCalcEditCiastkovyZD.NezobrazovatKalkulacku = True
        Me.BCalcEditCiastkovyZD.NezobrazovatNulu = False
        Me.BCalcEditCiastkovyZD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCiastkovyZD.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditCiastkovyZD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditCiastkovyZD.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditCiastkovyZD.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditCiastkovyZD.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditCiastkovyZD.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditCiastkovyZD.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastkovyZD.TabIndex = 17
        Me.BCalcEditCiastkovyZD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistneZahranicie
        '
        Me.BCalcEditPoistneZahranicie.EnterIndex = 0
        Me.BCalcEditPoistneZahranicie.EnterStop = False
        Me.BCalcEditPoistneZahranicie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistneZahranicie.Location = New System.Drawing.Point(621, 194)
        Me.BCalcEditPoistneZahranicie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoistneZahranicie.Name = "BCalcEditPoistneZahranicie"
        Me.BCalcEditPoistneZahranicie.NemenitDisabledColor = False
        Me.BCalcEditPoistneZahranicie.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistneZahranicie.NezobrazovatNulu = False
        Me.BCalcEditPoistneZahranicie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoistneZahranicie.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPoistneZahranicie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistneZahranicie.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPoistneZahranicie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistneZahranicie.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPoistneZahranicie.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditPoistneZahranicie.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistneZahranicie.TabIndex = 16
        Me.BCalcEditPoistneZahranicie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistneZdravotne
        '
        Me.BCalcEditPoistneZdravotne.EnterIndex = 0
        Me.BCalcEditPoistneZdravotne.EnterStop = False
        Me.BCalcEditPoistneZdravotne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistneZdravotne.Location = New System.Drawing.Point(621, 170)
        Me.BCalcEditPoistneZdravotne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoistneZdravotne.Name = "BCalcEditPoistneZdravotne"
        Me.BCalcEditPoistneZdravotne.NemenitDisabledColor = False
        Me.BCalcEditPoistneZdravotne.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistneZdravotne.NezobrazovatNulu = False
        Me.BCalcEditPoistneZdravotne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoistneZdravotne.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPoistneZdravotne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistneZdravotne.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPoistneZdravotne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistneZdravotne.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPoistneZdravotne.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditPoistneZdravotne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistneZdravotne.TabIndex = 15
        Me.BCalcEditPoistneZdravotne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistneSocialne
        '
        Me.BCalcEditPoistneSocialne.EnterIndex = 0
        Me.BCalcEditPoistneSocialne.EnterStop = False
        Me.BCalcEditPoistneSocialne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistneSocialne.Location = New System.Drawing.Point(621, 146)
        Me.BCalcEditPoistneSocialne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoistneSocialne.Name = "BCalcEditPoistneSocialne"
        Me.BCalcEditPoistneSocialne.NemenitDisabledColor = False
        Me.BCalcEditPoistneSocialne.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistneSocialne.NezobrazovatNulu = False
        Me.BCalcEditPoistneSocialne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoistneSocialne.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPoistneSocialne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistneSocialne.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPoistneSocialne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistneSocialne.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPoistneSocialne.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditPoistneSocialne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistneSocialne.TabIndex = 14
        Me.BCalcEditPoistneSocialne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijem2000
        '
        Me.BCalcEditPrijem2000.EnterIndex = 0
        Me.BCalcEditPrijem2000.EnterStop = False
        Me.BCalcEditPrijem2000.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijem2000.Location = New System.Drawing.Point(579, 290)
        Me.BCalcEditPrijem2000.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijem2000.Name = "BCalcEditPrijem2000"
        Me.BCalcEditPrijem2000.NemenitDisabledColor = False
        Me.BCalcEditPrijem2000.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijem2000.NezobrazovatNulu = False
        Me.BCalcEditPrijem2000.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijem2000.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijem2000.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijem2000.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijem2000.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijem2000.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPrijem2000.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditPrijem2000.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijem2000.TabIndex = 13
        Me.BCalcEditPrijem2000.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistne
        '
        Me.BCalcEditPoistne.Enabled = False
        Me.BCalcEditPoistne.EnterIndex = 0
        Me.BCalcEditPoistne.EnterStop = False
        Me.BCalcEditPoistne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistne.Location = New System.Drawing.Point(579, 122)
        Me.BCalcEditPoistne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoistne.Name = "BCalcEditPoistne"
        Me.BCalcEditPoistne.NemenitDisabledColor = False
        Me.BCalcEditPoistne.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistne.NezobrazovatNulu = False
        Me.BCalcEditPoistne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoistne.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPoistne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistne.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPoistne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistne.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPoistne.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditPoistne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistne.TabIndex = 12
        Me.BCalcEditPoistne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(35, 74)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(32, 44)
        Me.BLabel1.TabIndex = 11
        Me.BLabel1.Text = "z toho"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BCalcEditPrijem200
        '
        Me.BCalcEditPrijem200.EnterIndex = 0
        Me.BCalcEditPrijem200.EnterStop = False
        Me.BCalcEditPrijem200.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijem200.Location = New System.Drawing.Point(579, 266)
        Me.BCalcEditPrijem200.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijem200.Name = "BCalcEditPrijem200"
        Me.BCalcEditPrijem200.NemenitDisabledColor = False
        Me.BCalcEditPrijem200.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijem200.NezobrazovatNulu = False
        Me.BCalcEditPrijem200.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijem200.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijem200.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijem200.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijem200.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijem200.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPrijem200.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditPrijem200.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijem200.TabIndex = 10
        Me.BCalcEditPrijem200.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemProdukt
        '
        Me.BCalcEditPrijemProdukt.EnterIndex = 0
        Me.BCalcEditPrijemProdukt.EnterStop = False
        Me.BCalcEditPrijemProdukt.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemProdukt.Location = New System.Drawing.Point(640, 122)
        Me.BCalcEditPrijemProdukt.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemProdukt.Name = "BCalcEditPrijemProdukt"
        Me.BCalcEditPrijemProdukt.NemenitDisabledColor = False
        Me.BCalcEditPrijemProdukt.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemProdukt.NezobrazovatNulu = False
        Me.BCalcEditPrijemProdukt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemProdukt.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijemProdukt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijemProdukt.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijemProdukt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijemProdukt.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPrijemProdukt.Size = New System.Drawing.Size(95, 20)
        Me.BCalcEditPrijemProdukt.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemProdukt.TabIndex = 9
        Me.BCalcEditPrijemProdukt.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemZahranicie
        '
        Me.BCalcEditPrijemZahranicie.EnterIndex = 0
        Me.BCalcEditPrijemZahranicie.EnterStop = False
        Me.BCalcEditPrijemZahranicie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemZahranicie.Location = New System.Drawing.Point(621, 98)
        Me.BCalcEditPrijemZahranicie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemZahranicie.Name = "BCalcEditPrijemZahranicie"
        Me.BCalcEditPrijemZahranicie.NemenitDisabledColor = False
        Me.BCalcEditPrijemZahranicie.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemZahranicie.NezobrazovatNulu = False
        Me.BCalcEditPrijemZahranicie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemZahranicie.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijemZahranicie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijemZahranicie.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijemZahranicie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijemZahranicie.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPrijemZahranicie.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditPrijemZahranicie.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemZahranicie.TabIndex = 8
        Me.BCalcEditPrijemZahranicie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemDohody
        '
        Me.BCalcEditPrijemDohody.EnterIndex = 0
        Me.BCalcEditPrijemDohody.EnterStop = False
        Me.BCalcEditPrijemDohody.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemDohody.Location = New System.Drawing.Point(621, 74)
        Me.BCalcEditPrijemDohody.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemDohody.Name = "BCalcEditPrijemDohody"
        Me.BCalcEditPrijemDohody.NemenitDisabledColor = False
        Me.BCalcEditPrijemDohody.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemDohody.NezobrazovatNulu = False
        Me.BCalcEditPrijemDohody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemDohody.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijemDohody.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijemDohody.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijemDohody.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijemDohody.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPrijemDohody.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditPrijemDohody.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemDohody.TabIndex = 7
        Me.BCalcEditPrijemDohody.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditZamestnavatel
        '
        Me.BTextEditZamestnavatel.EnterIndex = 0
        Me.BTextEditZamestnavatel.EnterStop = False
        Me.BTextEditZamestnavatel.HodnotaAutomatickyPamatat = False
        Me.BTextEditZamestnavatel.Location = New System.Drawing.Point(549, 26)
        Me.BTextEditZamestnavatel.MenuManager = Me.BarManagerEdit
        Me.BTextEditZamestnavatel.Name = "BTextEditZamestnavatel"
        Me.BTextEditZamestnavatel.NoUpAndDown = True
        Me.BTextEditZamestnavatel.ReadOnlyKeepNormalColors = True
        Me.BTextEditZamestnavatel.Size = New System.Drawing.Size(154, 20)
        Me.BTextEditZamestnavatel.StyleController = Me.BLayoutControl1
        Me.BTextEditZamestnavatel.TabIndex = 6
        '
        'BCalcEditPrijem
        '
        Me.BCalcEditPrijem.EnterIndex = 0
        Me.BCalcEditPrijem.EnterStop = False
        Me.BCalcEditPrijem.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijem.Location = New System.Drawing.Point(579, 50)
        Me.BCalcEditPrijem.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijem.Name = "BCalcEditPrijem"
        Me.BCalcEditPrijem.NemenitDisabledColor = False
        Me.BCalcEditPrijem.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijem.NezobrazovatNulu = False
        Me.BCalcEditPrijem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijem.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijem.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijem.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditPrijem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrijem.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditPrijem.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditPrijem.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijem.TabIndex = 5
        Me.BCalcEditPrijem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterIndex = 0
        Me.BTextEditRok.EnterStop = False
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditRok.Location = New System.Drawing.Point(549, 2)
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRok.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditRok.StyleController = Me.BLayoutControl1
        Me.BTextEditRok.TabIndex = 4
        '
        'BCalcEditRekreaciaMR
        '
        Me.BCalcEditRekreaciaMR.EnterIndex = 0
        Me.BCalcEditRekreaciaMR.EnterStop = False
        Me.BCalcEditRekreaciaMR.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRekreaciaMR.Location = New System.Drawing.Point(579, 338)
        Me.BCalcEditRekreaciaMR.Name = "BCalcEditRekreaciaMR"
        Me.BCalcEditRekreaciaMR.NemenitDisabledColor = False
        Me.BCalcEditRekreaciaMR.NezobrazovatKalkulacku = True
        Me.BCalcEditRekreaciaMR.NezobrazovatNulu = False
        Me.BCalcEditRekreaciaMR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRekreaciaMR.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditRekreaciaMR.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRekreaciaMR.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditRekreaciaMR.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRekreaciaMR.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditRekreaciaMR.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditRekreaciaMR.StyleController = Me.BLayoutControl1
        Me.BCalcEditRekreaciaMR.TabIndex = 33
        Me.BCalcEditRekreaciaMR.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSportovaCinnost
        '
        Me.BCalcEditSportovaCinnost.EnterIndex = 0
        Me.BCalcEditSportovaCinnost.EnterStop = False
        Me.BCalcEditSportovaCinnost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSportovaCinnost.Location = New System.Drawing.Point(579, 362)
        Me.BCalcEditSportovaCinnost.Name = "BCalcEditSportovaCinnost"
        Me.BCalcEditSportovaCinnost.NemenitDisabledColor = False
        Me.BCalcEditSportovaCinnost.NezobrazovatKalkulacku = True
        Me.BCalcEditSportovaCinnost.NezobrazovatNulu = False
        Me.BCalcEditSportovaCinnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSportovaCinnost.Properties.DisplayFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditSportovaCinnost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSportovaCinnost.Properties.EditFormat.FormatString = "### ### ##0.00"
        Me.BCalcEditSportovaCinnost.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSportovaCinnost.Properties.MaskSettings.Set("mask", "### ### ##0.00")
        Me.BCalcEditSportovaCinnost.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditSportovaCinnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditSportovaCinnost.TabIndex = 33
        Me.BCalcEditSportovaCinnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus01
        '
        Me.BCalcEditDanovyBonus01.EnterIndex = 0
        Me.BCalcEditDanovyBonus01.EnterStop = False
        Me.BCalcEditDanovyBonus01.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus01.Location = New System.Drawing.Point(38, 558)
        Me.BCalcEditDanovyBonus01.Name = "BCalcEditDanovyBonus01"
        Me.BCalcEditDanovyBonus01.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus01.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus01.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus01.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus01.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus01.TabIndex = 56
        Me.BCalcEditDanovyBonus01.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus06
        '
        Me.BCalcEditDanovyBonus06.EnterIndex = 0
        Me.BCalcEditDanovyBonus06.EnterStop = False
        Me.BCalcEditDanovyBonus06.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus06.Location = New System.Drawing.Point(598, 558)
        Me.BCalcEditDanovyBonus06.Name = "BCalcEditDanovyBonus06"
        Me.BCalcEditDanovyBonus06.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus06.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus06.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus06.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus06.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus06.TabIndex = 58
        Me.BCalcEditDanovyBonus06.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus02
        '
        Me.BCalcEditDanovyBonus02.EnterIndex = 0
        Me.BCalcEditDanovyBonus02.EnterStop = False
        Me.BCalcEditDanovyBonus02.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus02.Location = New System.Drawing.Point(150, 558)
        Me.BCalcEditDanovyBonus02.Name = "BCalcEditDanovyBonus02"
        Me.BCalcEditDanovyBonus02.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus02.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus02.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus02.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus02.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus02.TabIndex = 59
        Me.BCalcEditDanovyBonus02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus03
        '
        Me.BCalcEditDanovyBonus03.EnterIndex = 0
        Me.BCalcEditDanovyBonus03.EnterStop = False
        Me.BCalcEditDanovyBonus03.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus03.Location = New System.Drawing.Point(262, 558)
        Me.BCalcEditDanovyBonus03.Name = "BCalcEditDanovyBonus03"
        Me.BCalcEditDanovyBonus03.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus03.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus03.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus03.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus03.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus03.TabIndex = 60
        Me.BCalcEditDanovyBonus03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus04
        '
        Me.BCalcEditDanovyBonus04.EnterIndex = 0
        Me.BCalcEditDanovyBonus04.EnterStop = False
        Me.BCalcEditDanovyBonus04.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus04.Location = New System.Drawing.Point(374, 558)
        Me.BCalcEditDanovyBonus04.Name = "BCalcEditDanovyBonus04"
        Me.BCalcEditDanovyBonus04.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus04.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus04.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus04.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus04.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus04.TabIndex = 57
        Me.BCalcEditDanovyBonus04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus05
        '
        Me.BCalcEditDanovyBonus05.EnterIndex = 0
        Me.BCalcEditDanovyBonus05.EnterStop = False
        Me.BCalcEditDanovyBonus05.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus05.Location = New System.Drawing.Point(486, 558)
        Me.BCalcEditDanovyBonus05.Name = "BCalcEditDanovyBonus05"
        Me.BCalcEditDanovyBonus05.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus05.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus05.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus05.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDanovyBonus05.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus05.TabIndex = 61
        Me.BCalcEditDanovyBonus05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEdit13Plat
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(138, 204)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(450, 34)
        Me.BLayoutControlItem3.Text = "01d príjmy v júni, letné dov."
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(157, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEdit14Plat
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(138, 204)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(450, 34)
        Me.BLayoutControlItem4.Text = "01e príjmy v decembri"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(157, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPrijemDo500n
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(76, 476)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(512, 34)
        Me.BLayoutControlItem5.Text = "07 peň.plnenie §5 ods.7 písm. n)"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(157, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditPlnenieNaUbyt
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(34, 688)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(777, 34)
        Me.BLayoutControlItem7.Text = "13 Nepeň. plnenie na ubytovanie"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(155, 13)
        '
        'BLayoutControlItem30
        '
        Me.BLayoutControlItem30.Control = Me.BCalcEditDanovyBonus7_12
        Me.BLayoutControlItem30.Location = New System.Drawing.Point(38, 528)
        Me.BLayoutControlItem30.Name = "BLayoutControlItem30"
        Me.BLayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem30.Size = New System.Drawing.Size(702, 24)
        Me.BLayoutControlItem30.Text = "- z toho priznaný a vyplatený bonus za obdobie júl - december"
        Me.BLayoutControlItem30.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCPRijemProdukt
        '
        Me.LCPRijemProdukt.Control = Me.BCalcEditPrijemProdukt
        Me.LCPRijemProdukt.Location = New System.Drawing.Point(91, 120)
        Me.LCPRijemProdukt.Name = "LCPRijemProdukt"
        Me.LCPRijemProdukt.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPRijemProdukt.Size = New System.Drawing.Size(649, 24)
        Me.LCPRijemProdukt.Text = "zdaniteľné príjmy poskytnuté formou produktov vlastnej výroby"
        Me.LCPRijemProdukt.TextSize = New System.Drawing.Size(539, 13)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BLabel9
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(38, 24)
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem15.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCRok, Me.LCPrijem01, Me.LCZamestnavatel, Me.LCPrijemDohody, Me.LCPrijemZahranicie, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LCPoistne, Me.LCSocialne, Me.LCZdravotne, Me.LCPoistneZahr, Me.LCCiastkovyZaklad, Me.LayoutControlItem7, Me.LCUhrnPreddavkov, Me.LCPrispevkyDDS, Me.LCDanovyBonus, Me.LCPocetDeti, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem1, Me.EmptySpaceItem8, Me.LCPrijemDO200, Me.LCPrijemDo2000, Me.BLayoutControlItem1, Me.BLayoutControlItem8, Me.BLayoutControlItem2, Me.LayoutControlItem2, Me.LCNCZD, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.BLayoutControlItem21, Me.BLayoutControlItem24, Me.BLayoutControlItem25, Me.BLayoutControlItem28, Me.BLayoutControlItem22, Me.BLayoutControlItem23, Me.BLayoutControlItem27, Me.BLayoutControlItem26, Me.BLayoutControlItem6, Me.BLayoutControlItem29, Me.BLayoutControlGroup1, Me.BLayoutControlItem31})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(708, 703)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LCRok
        '
        Me.LCRok.Control = Me.BTextEditRok
        Me.LCRok.Location = New System.Drawing.Point(0, 0)
        Me.LCRok.Name = "LCRok"
        Me.LCRok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCRok.Size = New System.Drawing.Size(604, 24)
        Me.LCRok.Text = "Spracovanie RZD za rok"
        Me.LCRok.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCPrijem01
        '
        Me.LCPrijem01.Control = Me.BCalcEditPrijem
        Me.LCPrijem01.Location = New System.Drawing.Point(30, 48)
        Me.LCPrijem01.Name = "LCPrijem01"
        Me.LCPrijem01.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrijem01.Size = New System.Drawing.Size(678, 24)
        Me.LCPrijem01.Text = "Úhrn vyplatených zdaniteľných príjmov zo závislej činnosti (§ 5 zákona), okrem prí" &
    "jmov, z ktorých sa daň vyberá"
        Me.LCPrijem01.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCZamestnavatel
        '
        Me.LCZamestnavatel.Control = Me.BTextEditZamestnavatel
        Me.LCZamestnavatel.Location = New System.Drawing.Point(0, 24)
        Me.LCZamestnavatel.Name = "LCZamestnavatel"
        Me.LCZamestnavatel.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamestnavatel.Size = New System.Drawing.Size(708, 24)
        Me.LCZamestnavatel.Text = "Zamestnávateľ"
        Me.LCZamestnavatel.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCPrijemDohody
        '
        Me.LCPrijemDohody.Control = Me.BCalcEditPrijemDohody
        Me.LCPrijemDohody.Location = New System.Drawing.Point(72, 72)
        Me.LCPrijemDohody.Name = "LCPrijemDohody"
        Me.LCPrijemDohody.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrijemDohody.Size = New System.Drawing.Size(636, 24)
        Me.LCPrijemDohody.Text = "úhrn príjmov plynúcich na základe dohôd o prácach vykonávaných mimo pracovného po" &
    "meru"
        Me.LCPrijemDohody.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCPrijemZahranicie
        '
        Me.LCPrijemZahranicie.Control = Me.BCalcEditPrijemZahranicie
        Me.LCPrijemZahranicie.Location = New System.Drawing.Point(72, 96)
        Me.LCPrijemZahranicie.Name = "LCPrijemZahranicie"
        Me.LCPrijemZahranicie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrijemZahranicie.Size = New System.Drawing.Size(636, 24)
        Me.LCPrijemZahranicie.Text = "úhrn príjmov plynúcich zo zdrojov v zahraničí, pri ktorých sa postupuje podľa § 4" &
    "5 zákona"
        Me.LCPrijemZahranicie.TextSize = New System.Drawing.Size(539, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 693)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(708, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLabel1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(30, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(42, 48)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LCPoistne
        '
        Me.LCPoistne.Control = Me.BCalcEditPoistne
        Me.LCPoistne.Location = New System.Drawing.Point(30, 120)
        Me.LCPoistne.Name = "LCPoistne"
        Me.LCPoistne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPoistne.Size = New System.Drawing.Size(678, 24)
        Me.LCPoistne.Text = "Poistné a príspevky celkom (r. 02a + r. 02b + r. 02c)"
        Me.LCPoistne.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCSocialne
        '
        Me.LCSocialne.Control = Me.BCalcEditPoistneSocialne
        Me.LCSocialne.Location = New System.Drawing.Point(72, 144)
        Me.LCSocialne.Name = "LCSocialne"
        Me.LCSocialne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSocialne.Size = New System.Drawing.Size(636, 24)
        Me.LCSocialne.Text = "na sociálne poistenie (zabezpečenie)"
        Me.LCSocialne.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCZdravotne
        '
        Me.LCZdravotne.Control = Me.BCalcEditPoistneZdravotne
        Me.LCZdravotne.Location = New System.Drawing.Point(72, 168)
        Me.LCZdravotne.Name = "LCZdravotne"
        Me.LCZdravotne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZdravotne.Size = New System.Drawing.Size(636, 24)
        Me.LCZdravotne.Text = "na zdravotné poistenie"
        Me.LCZdravotne.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCPoistneZahr
        '
        Me.LCPoistneZahr.Control = Me.BCalcEditPoistneZahranicie
        Me.LCPoistneZahr.Location = New System.Drawing.Point(72, 192)
        Me.LCPoistneZahr.Name = "LCPoistneZahr"
        Me.LCPoistneZahr.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPoistneZahr.Size = New System.Drawing.Size(636, 24)
        Me.LCPoistneZahr.Text = "na sociálne, zdravotné poistenie, ktoré sa viaže k príjmom uvedeným v r. 01b"
        Me.LCPoistneZahr.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCCiastkovyZaklad
        '
        Me.LCCiastkovyZaklad.Control = Me.BCalcEditCiastkovyZD
        Me.LCCiastkovyZaklad.Location = New System.Drawing.Point(30, 216)
        Me.LCCiastkovyZaklad.Name = "LCCiastkovyZaklad"
        Me.LCCiastkovyZaklad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCiastkovyZaklad.Size = New System.Drawing.Size(678, 24)
        Me.LCCiastkovyZaklad.Text = "Čiastkový základ dane (r. 01 – r. 02)"
        Me.LCCiastkovyZaklad.TextSize = New System.Drawing.Size(539, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLabel2
        Me.LayoutControlItem7.Location = New System.Drawing.Point(30, 144)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(42, 72)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LCUhrnPreddavkov
        '
        Me.LCUhrnPreddavkov.Control = Me.BCalcEditUhrnPreddavkov
        Me.LCUhrnPreddavkov.Location = New System.Drawing.Point(30, 240)
        Me.LCUhrnPreddavkov.Name = "LCUhrnPreddavkov"
        Me.LCUhrnPreddavkov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPreddavkov.Size = New System.Drawing.Size(678, 24)
        Me.LCUhrnPreddavkov.Text = "Úhrn preddavkov na daň zrazených podľa § 35 zákona (bez uplatnenia daňového bonus" &
    "u)"
        Me.LCUhrnPreddavkov.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCPrispevkyDDS
        '
        Me.LCPrispevkyDDS.Control = Me.BCalcEditPrispevkyDDS
        Me.LCPrispevkyDDS.Location = New System.Drawing.Point(30, 432)
        Me.LCPrispevkyDDS.Name = "LCPrispevkyDDS"
        Me.LCPrispevkyDDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrispevkyDDS.Size = New System.Drawing.Size(678, 24)
        Me.LCPrispevkyDDS.Text = "Suma zamestnávateľom zrazených príspevkov na doplnkové dôchodkové sporenie"
        Me.LCPrispevkyDDS.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCDanovyBonus
        '
        Me.LCDanovyBonus.Control = Me.BCalcEditDanovyBonus
        Me.LCDanovyBonus.Location = New System.Drawing.Point(30, 480)
        Me.LCDanovyBonus.Name = "LCDanovyBonus"
        Me.LCDanovyBonus.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDanovyBonus.Size = New System.Drawing.Size(678, 24)
        Me.LCDanovyBonus.Text = "Údaje o priznanom a vyplatenom daňovom bonuse podľa § 33 zákona"
        Me.LCDanovyBonus.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCPocetDeti
        '
        Me.LCPocetDeti.Control = Me.BCalcEditPocetDeti
        Me.LCPocetDeti.Location = New System.Drawing.Point(51, 635)
        Me.LCPocetDeti.Name = "LCPocetDeti"
        Me.LCPocetDeti.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPocetDeti.Size = New System.Drawing.Size(657, 24)
        Me.LCPocetDeti.Text = "Počet detí"
        Me.LCPocetDeti.TextSize = New System.Drawing.Size(539, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 635)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(51, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(604, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditVlastnaFirma
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 669)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(235, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 659)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(708, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCPrijemDO200
        '
        Me.LCPrijemDO200.Control = Me.BCalcEditPrijem200
        Me.LCPrijemDO200.Location = New System.Drawing.Point(30, 264)
        Me.LCPrijemDO200.Name = "LCPrijemDO200"
        Me.LCPrijemDO200.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrijemDO200.Size = New System.Drawing.Size(678, 24)
        Me.LCPrijemDO200.Text = "Úhrn príjmov oslobodených od dane podľa § 5 ods. 7 písm. k) zákona (max. 200 €)"
        Me.LCPrijemDO200.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCPrijemDo2000
        '
        Me.LCPrijemDo2000.Control = Me.BCalcEditPrijem2000
        Me.LCPrijemDo2000.Location = New System.Drawing.Point(30, 288)
        Me.LCPrijemDo2000.Name = "LCPrijemDo2000"
        Me.LCPrijemDo2000.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrijemDo2000.Size = New System.Drawing.Size(678, 24)
        Me.LCPrijemDo2000.Text = "Úhrn príjmov oslobodených od dane podľa § 5 ods. 7 písm. l) zákona (max. 2 000 €)" &
    ""
        Me.LCPrijemDo2000.TextSize = New System.Drawing.Size(539, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditMesiaceZuctovania
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(30, 456)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(678, 24)
        Me.BLayoutControlItem1.Text = "Zúčtované a vyplatené za mesiace (uvedie sa číselné označenie mesiacov)"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(539, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditRekreacia
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(30, 312)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(678, 24)
        Me.BLayoutControlItem8.Text = "Úhrn príspevkov na rekreáciu oslobodených od dane podľa §5 ods.7 písm.b) zákona"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(539, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditRekreaciaMR
        Me.BLayoutControlItem2.CustomizationFormText = "07 Príspevky na rekreáciu"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(30, 336)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(678, 24)
        Me.BLayoutControlItem2.Text = "   - z toho prispevok na rekreáciu za predchádzajúci kalendárny rok"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(539, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditSportovaCinnost
        Me.LayoutControlItem2.CustomizationFormText = "07 Príspevky na rekreáciu"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(30, 360)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(678, 24)
        Me.LayoutControlItem2.Text = "Úhrn príspevkov na športovú činnosť dieťaťa oslobodených od dane podľa § 5 ods. 7" &
    " písm. b) zákona"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(539, 13)
        '
        'LCNCZD
        '
        Me.LCNCZD.Control = Me.BCalcEditSumaNCZD
        Me.LCNCZD.Location = New System.Drawing.Point(30, 408)
        Me.LCNCZD.Name = "LCNCZD"
        Me.LCNCZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNCZD.Size = New System.Drawing.Size(678, 24)
        Me.LCNCZD.Text = "Suma nezdaniteľnej časti základu dane na daňovníka podľa § 11 ods. 2 písm. a) záko" &
    "na"
        Me.LCNCZD.TextSize = New System.Drawing.Size(539, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BLabel3
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BLabel4
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BLabel5
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 192)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BLabel6
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BLabel7
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BLabel8
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BLabel10
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem16.TextVisible = False
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BLabel11
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 216)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem17.TextVisible = False
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BLabel12
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 240)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem18.TextVisible = False
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BLabel13
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 264)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem19.TextVisible = False
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BLabel14
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(0, 288)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem20.TextVisible = False
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BLabel15
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(0, 360)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem21.TextVisible = False
        '
        'BLayoutControlItem24
        '
        Me.BLayoutControlItem24.Control = Me.BLabel18
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(0, 432)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem24.TextVisible = False
        '
        'BLayoutControlItem25
        '
        Me.BLayoutControlItem25.Control = Me.BLabel19
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(0, 456)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem25.TextVisible = False
        '
        'BLayoutControlItem28
        '
        Me.BLayoutControlItem28.Control = Me.BLabel22
        Me.BLayoutControlItem28.Location = New System.Drawing.Point(0, 480)
        Me.BLayoutControlItem28.Name = "BLayoutControlItem28"
        Me.BLayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem28.Size = New System.Drawing.Size(30, 155)
        Me.BLayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem28.TextVisible = False
        '
        'BLayoutControlItem22
        '
        Me.BLayoutControlItem22.Control = Me.BLabel16
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(0, 312)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem22.TextVisible = False
        '
        'BLayoutControlItem23
        '
        Me.BLayoutControlItem23.Control = Me.BLabel17
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(0, 336)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem23.TextVisible = False
        '
        'BLayoutControlItem27
        '
        Me.BLayoutControlItem27.Control = Me.BLabel21
        Me.BLayoutControlItem27.Location = New System.Drawing.Point(0, 384)
        Me.BLayoutControlItem27.Name = "BLayoutControlItem27"
        Me.BLayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem27.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem27.TextVisible = False
        '
        'BLayoutControlItem26
        '
        Me.BLayoutControlItem26.Control = Me.BLabel20
        Me.BLayoutControlItem26.Location = New System.Drawing.Point(0, 408)
        Me.BLayoutControlItem26.Name = "BLayoutControlItem26"
        Me.BLayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem26.Size = New System.Drawing.Size(30, 24)
        Me.BLayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem26.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditPrijemDo500o
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(30, 384)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(678, 24)
        Me.BLayoutControlItem6.Text = "Úhrn príjmov oslobodených od dane podľa § 5 ods. 7 písm. o) zákona (max. 500 €)"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(539, 13)
        '
        'BLayoutControlItem29
        '
        Me.BLayoutControlItem29.Control = Me.BCheckEditOdoslanePotvrdenie
        Me.BLayoutControlItem29.Location = New System.Drawing.Point(235, 669)
        Me.BLayoutControlItem29.Name = "BLayoutControlItem29"
        Me.BLayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem29.Size = New System.Drawing.Size(309, 24)
        Me.BLayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem29.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciJul, Me.lciDecember, Me.lciAugust, Me.lciSeptember, Me.lciOktober, Me.lciNovember, Me.lciJul1, Me.lciAugust1, Me.lciSeptember1, Me.lciOktober1, Me.lciNovember1, Me.lciDecember1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(30, 504)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(678, 131)
        Me.BLayoutControlGroup1.Text = "- z toho vyplatené v jednotlivých mesiacoch"
        '
        'lciJul
        '
        Me.lciJul.Control = Me.BCalcEditDanovyBonus07
        Me.lciJul.Location = New System.Drawing.Point(0, 55)
        Me.lciJul.Name = "lciJul"
        Me.lciJul.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciJul.Size = New System.Drawing.Size(112, 49)
        Me.lciJul.Text = "júl"
        Me.lciJul.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciJul.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciJul.TextSize = New System.Drawing.Size(50, 20)
        Me.lciJul.TextToControlDistance = 5
        '
        'lciDecember
        '
        Me.lciDecember.Control = Me.BCalcEditDanovyBonus12
        Me.lciDecember.Location = New System.Drawing.Point(560, 55)
        Me.lciDecember.Name = "lciDecember"
        Me.lciDecember.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciDecember.Size = New System.Drawing.Size(112, 49)
        Me.lciDecember.Text = "december"
        Me.lciDecember.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciDecember.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDecember.TextSize = New System.Drawing.Size(50, 20)
        Me.lciDecember.TextToControlDistance = 5
        '
        'lciAugust
        '
        Me.lciAugust.Control = Me.BCalcEditDanovyBonus08
        Me.lciAugust.Location = New System.Drawing.Point(112, 55)
        Me.lciAugust.Name = "lciAugust"
        Me.lciAugust.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciAugust.Size = New System.Drawing.Size(112, 49)
        Me.lciAugust.Text = "august"
        Me.lciAugust.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciAugust.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAugust.TextSize = New System.Drawing.Size(50, 20)
        Me.lciAugust.TextToControlDistance = 5
        '
        'lciSeptember
        '
        Me.lciSeptember.Control = Me.BCalcEditDanovyBonus09
        Me.lciSeptember.Location = New System.Drawing.Point(224, 55)
        Me.lciSeptember.Name = "lciSeptember"
        Me.lciSeptember.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciSeptember.Size = New System.Drawing.Size(112, 49)
        Me.lciSeptember.Text = "september"
        Me.lciSeptember.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciSeptember.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSeptember.TextSize = New System.Drawing.Size(50, 20)
        Me.lciSeptember.TextToControlDistance = 5
        '
        'lciOktober
        '
        Me.lciOktober.Control = Me.BCalcEditDanovyBonus10
        Me.lciOktober.Location = New System.Drawing.Point(336, 55)
        Me.lciOktober.Name = "lciOktober"
        Me.lciOktober.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciOktober.Size = New System.Drawing.Size(112, 49)
        Me.lciOktober.Text = "október"
        Me.lciOktober.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciOktober.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOktober.TextSize = New System.Drawing.Size(50, 20)
        Me.lciOktober.TextToControlDistance = 5
        '
        'lciNovember
        '
        Me.lciNovember.Control = Me.BCalcEditDanovyBonus11
        Me.lciNovember.Location = New System.Drawing.Point(448, 55)
        Me.lciNovember.Name = "lciNovember"
        Me.lciNovember.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciNovember.Size = New System.Drawing.Size(112, 49)
        Me.lciNovember.Text = "november"
        Me.lciNovember.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciNovember.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNovember.TextSize = New System.Drawing.Size(50, 20)
        Me.lciNovember.TextToControlDistance = 5
        '
        'lciJul1
        '
        Me.lciJul1.Control = Me.BCalcEditDanovyBonus01
        Me.lciJul1.CustomizationFormText = "júl"
        Me.lciJul1.Location = New System.Drawing.Point(0, 0)
        Me.lciJul1.Name = "lciJul1"
        Me.lciJul1.Size = New System.Drawing.Size(112, 55)
        Me.lciJul1.Text = "január"
        Me.lciJul1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciJul1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciJul1.TextSize = New System.Drawing.Size(50, 20)
        Me.lciJul1.TextToControlDistance = 5
        '
        'lciAugust1
        '
        Me.lciAugust1.Control = Me.BCalcEditDanovyBonus02
        Me.lciAugust1.CustomizationFormText = "august"
        Me.lciAugust1.Location = New System.Drawing.Point(112, 0)
        Me.lciAugust1.Name = "lciAugust1"
        Me.lciAugust1.Size = New System.Drawing.Size(112, 55)
        Me.lciAugust1.Text = "február"
        Me.lciAugust1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciAugust1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAugust1.TextSize = New System.Drawing.Size(50, 20)
        Me.lciAugust1.TextToControlDistance = 5
        '
        'lciSeptember1
        '
        Me.lciSeptember1.Control = Me.BCalcEditDanovyBonus03
        Me.lciSeptember1.CustomizationFormText = "september"
        Me.lciSeptember1.Location = New System.Drawing.Point(224, 0)
        Me.lciSeptember1.Name = "lciSeptember1"
        Me.lciSeptember1.Size = New System.Drawing.Size(112, 55)
        Me.lciSeptember1.Text = "marec"
        Me.lciSeptember1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciSeptember1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSeptember1.TextSize = New System.Drawing.Size(50, 20)
        Me.lciSeptember1.TextToControlDistance = 5
        '
        'lciOktober1
        '
        Me.lciOktober1.Control = Me.BCalcEditDanovyBonus04
        Me.lciOktober1.CustomizationFormText = "október"
        Me.lciOktober1.Location = New System.Drawing.Point(336, 0)
        Me.lciOktober1.Name = "lciOktober1"
        Me.lciOktober1.Size = New System.Drawing.Size(112, 55)
        Me.lciOktober1.Text = "apríl"
        Me.lciOktober1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciOktober1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOktober1.TextSize = New System.Drawing.Size(50, 20)
        Me.lciOktober1.TextToControlDistance = 5
        '
        'lciNovember1
        '
        Me.lciNovember1.Control = Me.BCalcEditDanovyBonus05
        Me.lciNovember1.CustomizationFormText = "november"
        Me.lciNovember1.Location = New System.Drawing.Point(448, 0)
        Me.lciNovember1.Name = "lciNovember1"
        Me.lciNovember1.Size = New System.Drawing.Size(112, 55)
        Me.lciNovember1.Text = "máj"
        Me.lciNovember1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciNovember1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNovember1.TextSize = New System.Drawing.Size(50, 20)
        Me.lciNovember1.TextToControlDistance = 5
        '
        'lciDecember1
        '
        Me.lciDecember1.Control = Me.BCalcEditDanovyBonus06
        Me.lciDecember1.CustomizationFormText = "december"
        Me.lciDecember1.Location = New System.Drawing.Point(560, 0)
        Me.lciDecember1.Name = "lciDecember1"
        Me.lciDecember1.Size = New System.Drawing.Size(112, 55)
        Me.lciDecember1.Text = "jún"
        Me.lciDecember1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciDecember1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDecember1.TextSize = New System.Drawing.Size(50, 20)
        Me.lciDecember1.TextToControlDistance = 5
        '
        'BLayoutControlItem31
        '
        Me.BLayoutControlItem31.Control = Me.BCheckEditNenapocitavat
        Me.BLayoutControlItem31.Location = New System.Drawing.Point(544, 669)
        Me.BLayoutControlItem31.Name = "BLayoutControlItem31"
        Me.BLayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem31.Size = New System.Drawing.Size(164, 24)
        Me.BLayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem31.TextVisible = False
        '
        'EditRZDPrijmy2025
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(725, 613)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "EditRZDPrijmy2025"
        Me.RokVisible = True
        Me.Text = "Príjem od zamestnávateľa"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNenapocitavat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus7_12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdoslanePotvrdenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRekreacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlnenieNaUbyt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemDo500o.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemDo500n.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit14Plat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit13Plat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMesiaceZuctovania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVlastnaFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetDeti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkyDDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaNCZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnPreddavkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastkovyZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistneZahranicie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistneZdravotne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistneSocialne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijem2000.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijem200.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemProdukt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemZahranicie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemDohody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRekreaciaMR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSportovaCinnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPRijemProdukt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrijem01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamestnavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrijemDohody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrijemZahranicie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPoistne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSocialne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZdravotne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPoistneZahr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCCiastkovyZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPreddavkov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrispevkyDDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDanovyBonus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPocetDeti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrijemDO200, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrijemDo2000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNCZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciJul, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDecember, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAugust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSeptember, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOktober, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNovember, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciJul1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAugust1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSeptember1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOktober1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNovember1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDecember1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
