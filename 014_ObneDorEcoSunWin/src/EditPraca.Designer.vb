Partial Class EditPraca
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPraca))
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonHodnotenie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditCestaMin = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCestaHod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCestaKm = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTimeEditPocSum = New ObneDor.Fw.Win.bTimeEdit()
        Me.BSearchLookUpEditXnoPripad = New ObneDor.EcoSun.Win.bSearchLookUpEditXnoPripad()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoUloha = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoPrev = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoOrga = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoPouzUloh = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoPouzPrip = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoPouzPrev = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoPouzOrg = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BRadioGroup1 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLookUpEditXnoPracZarad = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoVozidlo = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDP = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSimpleButtonNowKon = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonNowZac = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonClear = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonStop = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPlay = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTimeEdit1Trvanie = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditKoniec = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatok = New ObneDor.Fw.Win.bTimeEdit()
        Me.BDateEditKoniec = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditFakturovatMaterial = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFakturovatPracu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BMemoEditMaterial = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEditPopisPrace = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLookUpEditXnoVykonal = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSearchLookUpEditXnoZariadenie = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoPouzZariad = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditLenMoje = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUkoncitUlohu = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBtnHodnotenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.btnCasSkonceniaAkoTeraz = New ObneDor.Fw.Win.bSimpleButton()
        Me.layCasSkonceniaAkoTeraz = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCestaMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCestaHod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCestaKm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditPocSum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoPripad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoUloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoPrev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoOrga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPouzUloh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPouzPrip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPouzPrev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPouzOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPracZarad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEdit1Trvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFakturovatMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFakturovatPracu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisPrace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPouzZariad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLenMoje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUkoncitUlohu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBtnHodnotenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCasSkonceniaAkoTeraz, System.ComponentModel.ISupportInitialize).BeginInit()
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
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.NovyKopia = True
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'LayoutControlItem34
        '
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem36
        '
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(167, 92)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(60, 30)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem13
        '
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem13.Name = "LayoutControlItem4"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(275, 172)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(41, 13)
        '
        'LayoutControlItem17
        '
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(282, 92)
        Me.LayoutControlItem17.Name = "LayoutControlItem14"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(282, 32)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem10
        '
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem7"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(197, 38)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(75, 13)
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.btnCasSkonceniaAkoTeraz)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonHodnotenie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCestaMin)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCestaHod)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCestaKm)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditPocSum)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoPripad)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoUloha)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoPrev)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoOrga)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPouzUloh)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPouzPrip)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPouzPrev)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPouzOrg)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroup1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPracZarad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDP)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNowKon)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNowZac)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonClear)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonStop)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPlay)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEdit1Trvanie)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFakturovatMaterial)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFakturovatPracu)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditMaterial)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisPrace)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVykonal)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPouzZariad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLenMoje)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUkoncitUlohu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layCasSkonceniaAkoTeraz})
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1228, 343, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonHodnotenie
        '
        Me.BSimpleButtonHodnotenie.EnterIndex = 0
        Me.BSimpleButtonHodnotenie.EnterMoveNextControl = False
        Me.BSimpleButtonHodnotenie.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonHodnotenie, "BSimpleButtonHodnotenie")
        Me.BSimpleButtonHodnotenie.Name = "BSimpleButtonHodnotenie"
        Me.BSimpleButtonHodnotenie.PaintDisabledAsEnabled = False
        Me.BSimpleButtonHodnotenie.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCestaMin
        '
        Me.BCalcEditCestaMin.EnterIndex = 0
        Me.BCalcEditCestaMin.EnterStop = False
        Me.BCalcEditCestaMin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCestaMin, "BCalcEditCestaMin")
        Me.BCalcEditCestaMin.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCestaMin.Name = "BCalcEditCestaMin"
        Me.BCalcEditCestaMin.NemenitDisabledColor = False
        Me.BCalcEditCestaMin.NezobrazovatKalkulacku = True
        Me.BCalcEditCestaMin.NezobrazovatNulu = False
        Me.BCalcEditCestaMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCestaMin.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCestaMin.StyleController = Me.BLayoutControl1
        Me.BCalcEditCestaMin.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCestaHod
        '
        Me.BCalcEditCestaHod.EnterIndex = 0
        Me.BCalcEditCestaHod.EnterStop = False
        Me.BCalcEditCestaHod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCestaHod, "BCalcEditCestaHod")
        Me.BCalcEditCestaHod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCestaHod.Name = "BCalcEditCestaHod"
        Me.BCalcEditCestaHod.NemenitDisabledColor = False
        Me.BCalcEditCestaHod.NezobrazovatKalkulacku = True
        Me.BCalcEditCestaHod.NezobrazovatNulu = False
        Me.BCalcEditCestaHod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCestaHod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCestaHod.StyleController = Me.BLayoutControl1
        Me.BCalcEditCestaHod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCestaKm
        '
        Me.BCalcEditCestaKm.EnterIndex = 0
        Me.BCalcEditCestaKm.EnterStop = False
        Me.BCalcEditCestaKm.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCestaKm, "BCalcEditCestaKm")
        Me.BCalcEditCestaKm.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCestaKm.Name = "BCalcEditCestaKm"
        Me.BCalcEditCestaKm.NemenitDisabledColor = False
        Me.BCalcEditCestaKm.NezobrazovatKalkulacku = True
        Me.BCalcEditCestaKm.NezobrazovatNulu = False
        Me.BCalcEditCestaKm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCestaKm.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCestaKm.StyleController = Me.BLayoutControl1
        Me.BCalcEditCestaKm.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTimeEditPocSum
        '
        resources.ApplyResources(Me.BTimeEditPocSum, "BTimeEditPocSum")
        Me.BTimeEditPocSum.EnterMoveNextControl = True
        Me.BTimeEditPocSum.MenuManager = Me.BarManagerEdit
        Me.BTimeEditPocSum.Name = "BTimeEditPocSum"
        Me.BTimeEditPocSum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditPocSum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditPocSum.Properties.Mask.EditMask = resources.GetString("BTimeEditPocSum.Properties.Mask.EditMask")
        Me.BTimeEditPocSum.Properties.ReadOnly = True
        Me.BTimeEditPocSum.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEditPocSum.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditXnoPripad
        '
        Me.BSearchLookUpEditXnoPripad.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoPripad.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoPripad.DetailMember = Nothing
        Me.BSearchLookUpEditXnoPripad.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoPripad.EnterIndex = 0
        Me.BSearchLookUpEditXnoPripad.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoPripad.EnterStop = False
        Me.BSearchLookUpEditXnoPripad.Funkcie = Nothing
        Me.BSearchLookUpEditXnoPripad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoPripad, "BSearchLookUpEditXnoPripad")
        Me.BSearchLookUpEditXnoPripad.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoPripad.Name = "BSearchLookUpEditXnoPripad"
        Me.BSearchLookUpEditXnoPripad.NoUpAndDown = True
        Me.BSearchLookUpEditXnoPripad.OknoZVonka = False
        Me.BSearchLookUpEditXnoPripad.ParentObject = Nothing
        Me.BSearchLookUpEditXnoPripad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoPripad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoPripad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoPripad.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoPripad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoPripad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoPripad.Properties.NullText = resources.GetString("BSearchLookUpEditXnoPripad.Properties.NullText")
        Me.BSearchLookUpEditXnoPripad.Properties.PopupView = Me.GridView7
        Me.BSearchLookUpEditXnoPripad.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoPripad.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoPripad.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoPripad.ZapniPictureButtons = False
        '
        'GridView7
        '
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoUloha
        '
        Me.BSearchLookUpEditXnoUloha.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoUloha.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoUloha.DetailMember = Nothing
        Me.BSearchLookUpEditXnoUloha.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoUloha.EnterIndex = 0
        Me.BSearchLookUpEditXnoUloha.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoUloha.EnterStop = False
        Me.BSearchLookUpEditXnoUloha.Funkcie = Nothing
        Me.BSearchLookUpEditXnoUloha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoUloha, "BSearchLookUpEditXnoUloha")
        Me.BSearchLookUpEditXnoUloha.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoUloha.Name = "BSearchLookUpEditXnoUloha"
        Me.BSearchLookUpEditXnoUloha.NoUpAndDown = True
        Me.BSearchLookUpEditXnoUloha.OknoZVonka = False
        Me.BSearchLookUpEditXnoUloha.ParentObject = Nothing
        Me.BSearchLookUpEditXnoUloha.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoUloha.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoUloha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoUloha.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoUloha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoUloha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoUloha.Properties.NullText = resources.GetString("BSearchLookUpEditXnoUloha.Properties.NullText")
        Me.BSearchLookUpEditXnoUloha.Properties.PopupView = Me.GridView3
        Me.BSearchLookUpEditXnoUloha.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoUloha.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoUloha.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoUloha.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoPrev
        '
        Me.BSearchLookUpEditXnoPrev.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoPrev.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoPrev.DetailMember = Nothing
        Me.BSearchLookUpEditXnoPrev.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoPrev.EnterIndex = 0
        Me.BSearchLookUpEditXnoPrev.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoPrev.EnterStop = False
        Me.BSearchLookUpEditXnoPrev.Funkcie = Nothing
        Me.BSearchLookUpEditXnoPrev.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoPrev, "BSearchLookUpEditXnoPrev")
        Me.BSearchLookUpEditXnoPrev.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoPrev.Name = "BSearchLookUpEditXnoPrev"
        Me.BSearchLookUpEditXnoPrev.NoUpAndDown = True
        Me.BSearchLookUpEditXnoPrev.OknoZVonka = False
        Me.BSearchLookUpEditXnoPrev.ParentObject = Nothing
        Me.BSearchLookUpEditXnoPrev.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoPrev.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoPrev.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoPrev.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoPrev.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoPrev.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoPrev.Properties.NullText = resources.GetString("BSearchLookUpEditXnoPrev.Properties.NullText")
        Me.BSearchLookUpEditXnoPrev.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditXnoPrev.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoPrev.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoPrev.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoPrev.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoOrga
        '
        Me.BSearchLookUpEditXnoOrga.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoOrga.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoOrga.DetailMember = Nothing
        Me.BSearchLookUpEditXnoOrga.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoOrga.EnterIndex = 0
        Me.BSearchLookUpEditXnoOrga.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoOrga.EnterStop = False
        Me.BSearchLookUpEditXnoOrga.Funkcie = Nothing
        Me.BSearchLookUpEditXnoOrga.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoOrga, "BSearchLookUpEditXnoOrga")
        Me.BSearchLookUpEditXnoOrga.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoOrga.Name = "BSearchLookUpEditXnoOrga"
        Me.BSearchLookUpEditXnoOrga.NoUpAndDown = True
        Me.BSearchLookUpEditXnoOrga.OknoZVonka = False
        Me.BSearchLookUpEditXnoOrga.ParentObject = Nothing
        Me.BSearchLookUpEditXnoOrga.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoOrga.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoOrga.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoOrga.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoOrga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoOrga.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoOrga.Properties.NullText = resources.GetString("BSearchLookUpEditXnoOrga.Properties.NullText")
        Me.BSearchLookUpEditXnoOrga.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditXnoOrga.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoOrga.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoOrga.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoOrga.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoPouzUloh
        '
        Me.BGridLookUpEditXnoPouzUloh.DetailMember = Nothing
        Me.BGridLookUpEditXnoPouzUloh.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPouzUloh.EnterIndex = 0
        Me.BGridLookUpEditXnoPouzUloh.EnterStop = False
        Me.BGridLookUpEditXnoPouzUloh.Funkcie = Nothing
        Me.BGridLookUpEditXnoPouzUloh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoPouzUloh, "BGridLookUpEditXnoPouzUloh")
        Me.BGridLookUpEditXnoPouzUloh.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPouzUloh.Name = "BGridLookUpEditXnoPouzUloh"
        Me.BGridLookUpEditXnoPouzUloh.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPouzUloh.NoUpAndDown = False
        Me.BGridLookUpEditXnoPouzUloh.ParentObject = Nothing
        Me.BGridLookUpEditXnoPouzUloh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPouzUloh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPouzUloh.Properties.PopupView = Me.GridView8
        Me.BGridLookUpEditXnoPouzUloh.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BGridLookUpEditXnoPouzUloh.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPouzUloh.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPouzUloh.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPouzUloh.ZapniPictureButtons = False
        '
        'GridView8
        '
        Me.GridView8.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView8.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoPouzPrip
        '
        Me.BGridLookUpEditXnoPouzPrip.DetailMember = Nothing
        Me.BGridLookUpEditXnoPouzPrip.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPouzPrip.EnterIndex = 0
        Me.BGridLookUpEditXnoPouzPrip.EnterStop = False
        Me.BGridLookUpEditXnoPouzPrip.Funkcie = Nothing
        Me.BGridLookUpEditXnoPouzPrip.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoPouzPrip, "BGridLookUpEditXnoPouzPrip")
        Me.BGridLookUpEditXnoPouzPrip.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPouzPrip.Name = "BGridLookUpEditXnoPouzPrip"
        Me.BGridLookUpEditXnoPouzPrip.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPouzPrip.NoUpAndDown = False
        Me.BGridLookUpEditXnoPouzPrip.ParentObject = Nothing
        Me.BGridLookUpEditXnoPouzPrip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPouzPrip.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPouzPrip.Properties.PopupView = Me.GridView6
        Me.BGridLookUpEditXnoPouzPrip.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BGridLookUpEditXnoPouzPrip.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPouzPrip.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPouzPrip.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPouzPrip.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoPouzPrev
        '
        Me.BGridLookUpEditXnoPouzPrev.DetailMember = Nothing
        Me.BGridLookUpEditXnoPouzPrev.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPouzPrev.EnterIndex = 0
        Me.BGridLookUpEditXnoPouzPrev.EnterStop = False
        Me.BGridLookUpEditXnoPouzPrev.Funkcie = Nothing
        Me.BGridLookUpEditXnoPouzPrev.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoPouzPrev, "BGridLookUpEditXnoPouzPrev")
        Me.BGridLookUpEditXnoPouzPrev.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPouzPrev.Name = "BGridLookUpEditXnoPouzPrev"
        Me.BGridLookUpEditXnoPouzPrev.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPouzPrev.NoUpAndDown = False
        Me.BGridLookUpEditXnoPouzPrev.ParentObject = Nothing
        Me.BGridLookUpEditXnoPouzPrev.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPouzPrev.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPouzPrev.Properties.PopupView = Me.GridView4
        Me.BGridLookUpEditXnoPouzPrev.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BGridLookUpEditXnoPouzPrev.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPouzPrev.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPouzPrev.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPouzPrev.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoPouzOrg
        '
        Me.BGridLookUpEditXnoPouzOrg.DetailMember = Nothing
        Me.BGridLookUpEditXnoPouzOrg.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPouzOrg.EnterIndex = 0
        Me.BGridLookUpEditXnoPouzOrg.EnterStop = False
        Me.BGridLookUpEditXnoPouzOrg.Funkcie = Nothing
        Me.BGridLookUpEditXnoPouzOrg.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoPouzOrg, "BGridLookUpEditXnoPouzOrg")
        Me.BGridLookUpEditXnoPouzOrg.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPouzOrg.Name = "BGridLookUpEditXnoPouzOrg"
        Me.BGridLookUpEditXnoPouzOrg.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPouzOrg.NoUpAndDown = False
        Me.BGridLookUpEditXnoPouzOrg.ParentObject = Nothing
        Me.BGridLookUpEditXnoPouzOrg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPouzOrg.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPouzOrg.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoPouzOrg.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BGridLookUpEditXnoPouzOrg.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPouzOrg.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPouzOrg.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPouzOrg.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BRadioGroup1
        '
        Me.BRadioGroup1.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BRadioGroup1, "BRadioGroup1")
        Me.BRadioGroup1.MenuManager = Me.BarManagerEdit
        Me.BRadioGroup1.Name = "BRadioGroup1"
        Me.BRadioGroup1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroup1.Properties.Items"), resources.GetString("BRadioGroup1.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroup1.Properties.Items2"), resources.GetString("BRadioGroup1.Properties.Items3"))})
        Me.BRadioGroup1.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoPracZarad
        '
        Me.BLookUpEditXnoPracZarad.DajLenPrezeranie = False
        Me.BLookUpEditXnoPracZarad.DetailMember = Nothing
        Me.BLookUpEditXnoPracZarad.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXnoPracZarad, "BLookUpEditXnoPracZarad")
        Me.BLookUpEditXnoPracZarad.EnterIndex = 0
        Me.BLookUpEditXnoPracZarad.EnterMoveNextControl = True
        Me.BLookUpEditXnoPracZarad.EnterStop = False
        Me.BLookUpEditXnoPracZarad.Funkcie = Nothing
        Me.BLookUpEditXnoPracZarad.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoPracZarad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPracZarad.Name = "BLookUpEditXnoPracZarad"
        Me.BLookUpEditXnoPracZarad.NoCriteriaAutoHodnota = True
        Me.BLookUpEditXnoPracZarad.NoUpAndDown = True
        Me.BLookUpEditXnoPracZarad.ParentObject = Nothing
        Me.BLookUpEditXnoPracZarad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPracZarad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPracZarad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPracZarad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPracZarad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPracZarad.Properties.NullText = resources.GetString("BLookUpEditXnoPracZarad.Properties.NullText")
        Me.BLookUpEditXnoPracZarad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPracZarad.VypniEditTlacitka = True
        Me.BLookUpEditXnoPracZarad.VypniGridTlacitko = False
        Me.BLookUpEditXnoPracZarad.VypniNovy = False
        Me.BLookUpEditXnoPracZarad.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoVozidlo
        '
        Me.BLookUpEditXnoVozidlo.DajLenPrezeranie = False
        Me.BLookUpEditXnoVozidlo.DetailMember = Nothing
        Me.BLookUpEditXnoVozidlo.EditValueObject = Nothing
        Me.BLookUpEditXnoVozidlo.EnterIndex = 0
        Me.BLookUpEditXnoVozidlo.EnterMoveNextControl = True
        Me.BLookUpEditXnoVozidlo.EnterStop = False
        Me.BLookUpEditXnoVozidlo.Funkcie = Nothing
        Me.BLookUpEditXnoVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVozidlo, "BLookUpEditXnoVozidlo")
        Me.BLookUpEditXnoVozidlo.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVozidlo.Name = "BLookUpEditXnoVozidlo"
        Me.BLookUpEditXnoVozidlo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVozidlo.NoUpAndDown = True
        Me.BLookUpEditXnoVozidlo.ParentObject = Nothing
        Me.BLookUpEditXnoVozidlo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVozidlo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVozidlo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVozidlo.Properties.NullText = resources.GetString("BLookUpEditXnoVozidlo.Properties.NullText")
        Me.BLookUpEditXnoVozidlo.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVozidlo.VypniEditTlacitka = True
        Me.BLookUpEditXnoVozidlo.VypniGridTlacitko = False
        Me.BLookUpEditXnoVozidlo.VypniNovy = False
        Me.BLookUpEditXnoVozidlo.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDP
        '
        Me.BLookUpEditXnoDP.DajLenPrezeranie = False
        Me.BLookUpEditXnoDP.DetailMember = Nothing
        Me.BLookUpEditXnoDP.EditValueObject = Nothing
        Me.BLookUpEditXnoDP.EnterIndex = 0
        Me.BLookUpEditXnoDP.EnterMoveNextControl = True
        Me.BLookUpEditXnoDP.EnterStop = False
        Me.BLookUpEditXnoDP.Funkcie = Nothing
        Me.BLookUpEditXnoDP.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoDP, "BLookUpEditXnoDP")
        Me.BLookUpEditXnoDP.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDP.Name = "BLookUpEditXnoDP"
        Me.BLookUpEditXnoDP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDP.NoUpAndDown = True
        Me.BLookUpEditXnoDP.ParentObject = Nothing
        Me.BLookUpEditXnoDP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDP.Properties.NullText = resources.GetString("BLookUpEditXnoDP.Properties.NullText")
        Me.BLookUpEditXnoDP.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDP.VypniEditTlacitka = True
        Me.BLookUpEditXnoDP.VypniGridTlacitko = False
        Me.BLookUpEditXnoDP.VypniNovy = False
        Me.BLookUpEditXnoDP.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonNowKon
        '
        resources.ApplyResources(Me.BSimpleButtonNowKon, "BSimpleButtonNowKon")
        Me.BSimpleButtonNowKon.EnterIndex = 0
        Me.BSimpleButtonNowKon.EnterMoveNextControl = False
        Me.BSimpleButtonNowKon.EnterStop = False
        Me.BSimpleButtonNowKon.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonNowKon.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonNowKon.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonNowKon.Name = "BSimpleButtonNowKon"
        Me.BSimpleButtonNowKon.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNowKon.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonNowZac
        '
        Me.BSimpleButtonNowZac.EnterIndex = 0
        Me.BSimpleButtonNowZac.EnterMoveNextControl = False
        Me.BSimpleButtonNowZac.EnterStop = False
        Me.BSimpleButtonNowZac.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonNowZac.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonNowZac.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonNowZac, "BSimpleButtonNowZac")
        Me.BSimpleButtonNowZac.Name = "BSimpleButtonNowZac"
        Me.BSimpleButtonNowZac.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNowZac.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonClear
        '
        resources.ApplyResources(Me.BSimpleButtonClear, "BSimpleButtonClear")
        Me.BSimpleButtonClear.EnterIndex = 0
        Me.BSimpleButtonClear.EnterMoveNextControl = False
        Me.BSimpleButtonClear.EnterStop = False
        Me.BSimpleButtonClear.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonClear.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonClear.Name = "BSimpleButtonClear"
        Me.BSimpleButtonClear.PaintDisabledAsEnabled = False
        Me.BSimpleButtonClear.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonStop
        '
        resources.ApplyResources(Me.BSimpleButtonStop, "BSimpleButtonStop")
        Me.BSimpleButtonStop.EnterIndex = 0
        Me.BSimpleButtonStop.EnterMoveNextControl = False
        Me.BSimpleButtonStop.EnterStop = False
        Me.BSimpleButtonStop.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonStop.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonStop.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonStop.Name = "BSimpleButtonStop"
        Me.BSimpleButtonStop.PaintDisabledAsEnabled = False
        Me.BSimpleButtonStop.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPlay
        '
        Me.BSimpleButtonPlay.EnterIndex = 0
        Me.BSimpleButtonPlay.EnterMoveNextControl = False
        Me.BSimpleButtonPlay.EnterStop = False
        Me.BSimpleButtonPlay.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPlay.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonPlay.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonPlay, "BSimpleButtonPlay")
        Me.BSimpleButtonPlay.Name = "BSimpleButtonPlay"
        Me.BSimpleButtonPlay.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPlay.StyleController = Me.BLayoutControl1
        '
        'BTimeEdit1Trvanie
        '
        resources.ApplyResources(Me.BTimeEdit1Trvanie, "BTimeEdit1Trvanie")
        Me.BTimeEdit1Trvanie.EnterMoveNextControl = True
        Me.BTimeEdit1Trvanie.MenuManager = Me.BarManagerEdit
        Me.BTimeEdit1Trvanie.Name = "BTimeEdit1Trvanie"
        Me.BTimeEdit1Trvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEdit1Trvanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEdit1Trvanie.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEdit1Trvanie.StyleController = Me.BLayoutControl1
        '
        'BTimeEditKoniec
        '
        resources.ApplyResources(Me.BTimeEditKoniec, "BTimeEditKoniec")
        Me.BTimeEditKoniec.EnterMoveNextControl = True
        Me.BTimeEditKoniec.MenuManager = Me.BarManagerEdit
        Me.BTimeEditKoniec.Name = "BTimeEditKoniec"
        Me.BTimeEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditKoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditKoniec.Properties.Mask.EditMask = resources.GetString("BTimeEditKoniec.Properties.Mask.EditMask")
        Me.BTimeEditKoniec.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEditKoniec.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatok
        '
        resources.ApplyResources(Me.BTimeEditZaciatok, "BTimeEditZaciatok")
        Me.BTimeEditZaciatok.EnterMoveNextControl = True
        Me.BTimeEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatok.Name = "BTimeEditZaciatok"
        Me.BTimeEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatok.Properties.Mask.EditMask = resources.GetString("BTimeEditZaciatok.Properties.Mask.EditMask")
        Me.BTimeEditZaciatok.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEditZaciatok.StyleController = Me.BLayoutControl1
        '
        'BDateEditKoniec
        '
        resources.ApplyResources(Me.BDateEditKoniec, "BDateEditKoniec")
        Me.BDateEditKoniec.EnterIndex = 0
        Me.BDateEditKoniec.EnterMoveNextControl = True
        Me.BDateEditKoniec.EnterStop = False
        Me.BDateEditKoniec.HodnotaAutomatickyPamatat = True
        Me.BDateEditKoniec.MenuManager = Me.BarManagerEdit
        Me.BDateEditKoniec.Name = "BDateEditKoniec"
        Me.BDateEditKoniec.NoUpAndDown = True
        Me.BDateEditKoniec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditKoniec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditKoniec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKoniec.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditKoniec.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditKoniec.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.BDateEditKoniec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditKoniec.Properties.Mask.EditMask = resources.GetString("BDateEditKoniec.Properties.Mask.EditMask")
        Me.BDateEditKoniec.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditKoniec.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditKoniec.Properties.ShowWeekNumbers = True
        Me.BDateEditKoniec.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKoniec.StyleController = Me.BLayoutControl1
        '
        'BDateEditZaciatok
        '
        resources.ApplyResources(Me.BDateEditZaciatok, "BDateEditZaciatok")
        Me.BDateEditZaciatok.EnterIndex = 0
        Me.BDateEditZaciatok.EnterMoveNextControl = True
        Me.BDateEditZaciatok.EnterStop = False
        Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = True
        Me.BDateEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.NoUpAndDown = True
        Me.BDateEditZaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatok.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.BDateEditZaciatok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.Mask.EditMask = resources.GetString("BDateEditZaciatok.Properties.Mask.EditMask")
        Me.BDateEditZaciatok.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZaciatok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatok.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFakturovatMaterial
        '
        Me.BCheckEditFakturovatMaterial.EnterIndex = 0
        Me.BCheckEditFakturovatMaterial.EnterMoveNextControl = True
        Me.BCheckEditFakturovatMaterial.EnterStop = False
        Me.BCheckEditFakturovatMaterial.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFakturovatMaterial, "BCheckEditFakturovatMaterial")
        Me.BCheckEditFakturovatMaterial.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFakturovatMaterial.Name = "BCheckEditFakturovatMaterial"
        Me.BCheckEditFakturovatMaterial.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditFakturovatMaterial.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditFakturovatMaterial.Properties.Caption = resources.GetString("BCheckEditFakturovatMaterial.Properties.Caption")
        Me.BCheckEditFakturovatMaterial.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFakturovatPracu
        '
        Me.BCheckEditFakturovatPracu.EnterIndex = 0
        Me.BCheckEditFakturovatPracu.EnterMoveNextControl = True
        Me.BCheckEditFakturovatPracu.EnterStop = False
        Me.BCheckEditFakturovatPracu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFakturovatPracu, "BCheckEditFakturovatPracu")
        Me.BCheckEditFakturovatPracu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFakturovatPracu.Name = "BCheckEditFakturovatPracu"
        Me.BCheckEditFakturovatPracu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditFakturovatPracu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditFakturovatPracu.Properties.Caption = resources.GetString("BCheckEditFakturovatPracu.Properties.Caption")
        Me.BCheckEditFakturovatPracu.StyleController = Me.BLayoutControl1
        '
        'BMemoEditMaterial
        '
        Me.BMemoEditMaterial.AllowDrop = True
        resources.ApplyResources(Me.BMemoEditMaterial, "BMemoEditMaterial")
        Me.BMemoEditMaterial.MenuManager = Me.BarManagerEdit
        Me.BMemoEditMaterial.Name = "BMemoEditMaterial"
        Me.BMemoEditMaterial.NoUpAndDown = False
        Me.BMemoEditMaterial.StyleController = Me.BLayoutControl1
        '
        'BMemoEditPopisPrace
        '
        resources.ApplyResources(Me.BMemoEditPopisPrace, "BMemoEditPopisPrace")
        Me.BMemoEditPopisPrace.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisPrace.Name = "BMemoEditPopisPrace"
        Me.BMemoEditPopisPrace.NoUpAndDown = False
        Me.BMemoEditPopisPrace.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoVykonal
        '
        Me.BLookUpEditXnoVykonal.DajLenPrezeranie = False
        Me.BLookUpEditXnoVykonal.DetailMember = Nothing
        Me.BLookUpEditXnoVykonal.EditValueObject = Nothing
        Me.BLookUpEditXnoVykonal.EnterIndex = 0
        Me.BLookUpEditXnoVykonal.EnterMoveNextControl = True
        Me.BLookUpEditXnoVykonal.EnterStop = False
        Me.BLookUpEditXnoVykonal.Funkcie = Nothing
        Me.BLookUpEditXnoVykonal.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoVykonal, "BLookUpEditXnoVykonal")
        Me.BLookUpEditXnoVykonal.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVykonal.Name = "BLookUpEditXnoVykonal"
        Me.BLookUpEditXnoVykonal.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVykonal.NoUpAndDown = True
        Me.BLookUpEditXnoVykonal.ParentObject = Nothing
        Me.BLookUpEditXnoVykonal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoVykonal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoVykonal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVykonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVykonal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVykonal.Properties.NullText = resources.GetString("BLookUpEditXnoVykonal.Properties.NullText")
        Me.BLookUpEditXnoVykonal.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVykonal.VypniEditTlacitka = False
        Me.BLookUpEditXnoVykonal.VypniGridTlacitko = False
        Me.BLookUpEditXnoVykonal.VypniNovy = False
        Me.BLookUpEditXnoVykonal.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditXnoZariadenie
        '
        Me.BSearchLookUpEditXnoZariadenie.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoZariadenie.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoZariadenie.DetailMember = Nothing
        Me.BSearchLookUpEditXnoZariadenie.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoZariadenie.EnterIndex = 0
        Me.BSearchLookUpEditXnoZariadenie.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoZariadenie.EnterStop = False
        Me.BSearchLookUpEditXnoZariadenie.Funkcie = Nothing
        Me.BSearchLookUpEditXnoZariadenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoZariadenie, "BSearchLookUpEditXnoZariadenie")
        Me.BSearchLookUpEditXnoZariadenie.Name = "BSearchLookUpEditXnoZariadenie"
        Me.BSearchLookUpEditXnoZariadenie.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZariadenie.OknoZVonka = False
        Me.BSearchLookUpEditXnoZariadenie.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoZariadenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoZariadenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoZariadenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoZariadenie.Properties.NullText = resources.GetString("BSearchLookUpEditXnoZariadenie.Properties.NullText")
        Me.BSearchLookUpEditXnoZariadenie.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditXnoZariadenie.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoZariadenie.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoZariadenie.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoZariadenie.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoPouzZariad
        '
        Me.BGridLookUpEditXnoPouzZariad.DetailMember = Nothing
        Me.BGridLookUpEditXnoPouzZariad.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPouzZariad.EnterIndex = 0
        Me.BGridLookUpEditXnoPouzZariad.EnterStop = False
        Me.BGridLookUpEditXnoPouzZariad.Funkcie = Nothing
        Me.BGridLookUpEditXnoPouzZariad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoPouzZariad, "BGridLookUpEditXnoPouzZariad")
        Me.BGridLookUpEditXnoPouzZariad.Name = "BGridLookUpEditXnoPouzZariad"
        Me.BGridLookUpEditXnoPouzZariad.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPouzZariad.NoUpAndDown = False
        Me.BGridLookUpEditXnoPouzZariad.ParentObject = Nothing
        Me.BGridLookUpEditXnoPouzZariad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPouzZariad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPouzZariad.Properties.PopupView = Me.GridView9
        Me.BGridLookUpEditXnoPouzZariad.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BGridLookUpEditXnoPouzZariad.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPouzZariad.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPouzZariad.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPouzZariad.ZapniPictureButtons = False
        '
        'GridView9
        '
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView9.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditLenMoje
        '
        Me.BCheckEditLenMoje.EnterIndex = 0
        Me.BCheckEditLenMoje.EnterMoveNextControl = True
        Me.BCheckEditLenMoje.EnterStop = False
        Me.BCheckEditLenMoje.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditLenMoje, "BCheckEditLenMoje")
        Me.BCheckEditLenMoje.Name = "BCheckEditLenMoje"
        Me.BCheckEditLenMoje.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditLenMoje.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditLenMoje.Properties.Caption = resources.GetString("BCheckEditLenMoje.Properties.Caption")
        Me.BCheckEditLenMoje.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUkoncitUlohu
        '
        Me.BCheckEditUkoncitUlohu.EnterIndex = 0
        Me.BCheckEditUkoncitUlohu.EnterMoveNextControl = True
        Me.BCheckEditUkoncitUlohu.EnterStop = False
        Me.BCheckEditUkoncitUlohu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditUkoncitUlohu, "BCheckEditUkoncitUlohu")
        Me.BCheckEditUkoncitUlohu.Name = "BCheckEditUkoncitUlohu"
        Me.BCheckEditUkoncitUlohu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditUkoncitUlohu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUkoncitUlohu.Properties.Caption = resources.GetString("BCheckEditUkoncitUlohu.Properties.Caption")
        Me.BCheckEditUkoncitUlohu.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(809, 395)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup2.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem4, Me.LayoutControlItem12, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.EmptySpaceItem4, Me.LayoutControlGroup3, Me.LayoutControlItem7, Me.LayoutControlItem9, Me.EmptySpaceItem7, Me.LayoutControlItem27, Me.LayoutControlItem29, Me.LayoutControlItem28, Me.LayoutControlItem30, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem23, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem19, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem14, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(809, 395)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoVykonal
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(202, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BDateEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(167, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTimeEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(202, 72)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(61, 32)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BMemoEditPopisPrace
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 196)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(460, 47)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BMemoEditMaterial
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 243)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(460, 95)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditFakturovatPracu
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 338)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(117, 30)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckEditFakturovatMaterial
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(117, 338)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(141, 30)
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(258, 338)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(202, 30)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutControlItem1, Me.LayoutControlItem24, Me.LayoutControlItem26, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItemPrevadzka, Me.LayoutControlItem33, Me.LayoutControlItem35, Me.LayoutControlItem11, Me.LayoutControlItem18, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.layBtnHodnotenie})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(460, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(343, 368)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'EmptySpaceItem3
        '
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 212)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(337, 150)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditXnoPouzOrg
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(239, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(98, 30)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BGridLookUpEditXnoPouzPrev
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(239, 30)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(98, 30)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BGridLookUpEditXnoPouzPrip
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(239, 60)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(98, 30)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BGridLookUpEditXnoPouzUloh
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(239, 90)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(98, 30)
        Me.LayoutControlItem31.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem31.TextToControlDistance = 0
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BSearchLookUpEditXnoOrga
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItemPrevadzka
        '
        Me.LayoutControlItemPrevadzka.Control = Me.BSearchLookUpEditXnoPrev
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BSearchLookUpEditXnoUloha
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BSearchLookUpEditXnoPripad
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSearchLookUpEditXnoZariadenie
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BGridLookUpEditXnoPouzZariad
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(239, 120)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(98, 30)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditLenMoje
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(239, 30)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditUkoncitUlohu
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(239, 150)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(98, 30)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'layBtnHodnotenie
        '
        Me.layBtnHodnotenie.Control = Me.BSimpleButtonHodnotenie
        Me.layBtnHodnotenie.Location = New System.Drawing.Point(0, 180)
        Me.layBtnHodnotenie.Name = "layBtnHodnotenie"
        Me.layBtnHodnotenie.Size = New System.Drawing.Size(337, 32)
        Me.layBtnHodnotenie.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditKoniec
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 104)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(167, 32)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTimeEditKoniec
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(202, 104)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(62, 32)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem7
        '
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(351, 136)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(109, 30)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BSimpleButtonPlay
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(263, 72)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BSimpleButtonStop
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(295, 72)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTimeEdit1Trvanie
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(327, 72)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(101, 32)
        Me.LayoutControlItem28.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(36, 13)
        Me.LayoutControlItem28.TextToControlDistance = 5
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BSimpleButtonClear
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(428, 72)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BSimpleButtonNowZac
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(167, 72)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(35, 32)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BSimpleButtonNowKon
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(167, 104)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(35, 32)
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BLookUpEditXnoDP
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(202, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(258, 30)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BLookUpEditXnoVozidlo
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(202, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditXnoPracZarad
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(202, 30)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(258, 42)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BRadioGroup1
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(202, 42)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTimeEditPocSum
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(264, 104)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(196, 32)
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditCestaKm
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(202, 136)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(149, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditCestaHod
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 166)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(202, 30)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditCestaMin
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(202, 166)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(149, 30)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(31, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(351, 166)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(109, 30)
        '
        'btnCasSkonceniaAkoTeraz
        '
        Me.btnCasSkonceniaAkoTeraz.EnterIndex = 0
        Me.btnCasSkonceniaAkoTeraz.EnterMoveNextControl = False
        Me.btnCasSkonceniaAkoTeraz.EnterStop = False
        resources.ApplyResources(Me.btnCasSkonceniaAkoTeraz, "btnCasSkonceniaAkoTeraz")
        Me.btnCasSkonceniaAkoTeraz.Name = "btnCasSkonceniaAkoTeraz"
        Me.btnCasSkonceniaAkoTeraz.PaintDisabledAsEnabled = False
        Me.btnCasSkonceniaAkoTeraz.StyleController = Me.BLayoutControl1
        '
        'layCasSkonceniaAkoTeraz
        '
        Me.layCasSkonceniaAkoTeraz.Control = Me.btnCasSkonceniaAkoTeraz
        Me.layCasSkonceniaAkoTeraz.Location = New System.Drawing.Point(0, 212)
        Me.layCasSkonceniaAkoTeraz.Name = "layCasSkonceniaAkoTeraz"
        Me.layCasSkonceniaAkoTeraz.Size = New System.Drawing.Size(337, 32)
        resources.ApplyResources(Me.layCasSkonceniaAkoTeraz, "layCasSkonceniaAkoTeraz")
        Me.layCasSkonceniaAkoTeraz.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layCasSkonceniaAkoTeraz.TextToControlDistance = 0
        Me.layCasSkonceniaAkoTeraz.TextVisible = False
        '
        'EditPraca
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditPraca.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditPraca"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCestaMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCestaHod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCestaKm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditPocSum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoPripad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoUloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoPrev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoOrga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPouzUloh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPouzPrip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPouzPrev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPouzOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPracZarad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEdit1Trvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFakturovatMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFakturovatPracu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisPrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPouzZariad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLenMoje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUkoncitUlohu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBtnHodnotenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCasSkonceniaAkoTeraz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
