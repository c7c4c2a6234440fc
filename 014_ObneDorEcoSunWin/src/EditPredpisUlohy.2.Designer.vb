Partial Class EditPredpisUlohy
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPredpisUlohy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditZobrazovatSledovatelom = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDokoncitPripad1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditZodpovednyVyber = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditNaOtazku4 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNaOtazku3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNaOtazku2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNaOtazku1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditAAlebo = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditOpakovatHod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditOpakovatNotif = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditPrilohaObrazok = New ObneDor.Fw.Win.bButtonEdit()
        Me.DurationEditUloha = New DevExpress.XtraScheduler.UI.DurationEdit()
        Me.BCheckEditPripomienkaUloha = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditPoradie = New ObneDor.Fw.Win.bSpinEdit()
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditPercenta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BMemoEditKomentar = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditZadanie = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpKat1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BGridLookUpPlanAktivita = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BMemoEditPopisUlohy = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSpinEditDalsiaUloha1 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditDalsiaUloha2 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BLookUpStav1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckedComboBoxDalsiZodp = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxSleduju = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BSpinEditDalsiaUloha3 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditDalsiaUloha4 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BLookUpStav2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditDalsiaUlohaTermin1 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCalcEditDalsiaUlohaTermin2 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCalcEditDalsiaUlohaTermin3 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCalcEditDalsiaUlohaTermin4 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BImageComboBoxEditZodpovednyVyber1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditZodpovednyVyber2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditZodpovednyVyber3 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditZodpovednyVyber4 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditDokoncitPripad2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopisText = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem87 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditKalendar = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZobrazovatSledovatelom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDokoncitPripad1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZodpovednyVyber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNaOtazku4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNaOtazku3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNaOtazku2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNaOtazku1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditAAlebo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOpakovatHod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOpakovatNotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditPrilohaObrazok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DurationEditUloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPripomienkaUloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpPlanAktivita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisUlohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditDalsiaUloha1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditDalsiaUloha2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpStav1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxDalsiZodp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxSleduju.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditDalsiaUloha3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditDalsiaUloha4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpStav2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDalsiaUlohaTermin1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDalsiaUlohaTermin2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDalsiaUlohaTermin3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDalsiaUlohaTermin4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZodpovednyVyber1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZodpovednyVyber2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZodpovednyVyber3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZodpovednyVyber4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDokoncitPripad2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZobrazovatSledovatelom)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDokoncitPripad1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZodpovednyVyber)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNaOtazku4)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNaOtazku3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNaOtazku2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNaOtazku1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditAAlebo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOpakovatHod)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOpakovatNotif)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditPrilohaObrazok)
        Me.BLayoutControl1.Controls.Add(Me.DurationEditUloha)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPripomienkaUloha)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPoradie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercenta)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditKomentar)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZadanie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat1)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpPlanAktivita)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisUlohy)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditDalsiaUloha1)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditDalsiaUloha2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpStav1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxDalsiZodp)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxSleduju)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditDalsiaUloha3)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditDalsiaUloha4)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpStav2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDalsiaUlohaTermin1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDalsiaUlohaTermin2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDalsiaUlohaTermin3)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDalsiaUlohaTermin4)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZodpovednyVyber1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZodpovednyVyber2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZodpovednyVyber3)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZodpovednyVyber4)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDokoncitPripad2)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem6, Me.LayoutControlItem13, Me.LayoutControlItem12, Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "5"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(867, 595, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditZobrazovatSledovatelom
        '
        Me.BCheckEditZobrazovatSledovatelom.EnterIndex = 0
        Me.BCheckEditZobrazovatSledovatelom.EnterStop = False
        Me.BCheckEditZobrazovatSledovatelom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZobrazovatSledovatelom, "BCheckEditZobrazovatSledovatelom")
        Me.BCheckEditZobrazovatSledovatelom.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZobrazovatSledovatelom.Name = "BCheckEditZobrazovatSledovatelom"
        Me.BCheckEditZobrazovatSledovatelom.Properties.Caption = resources.GetString("BCheckEditZobrazovatSledovatelom.Properties.Caption")
        Me.BCheckEditZobrazovatSledovatelom.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDokoncitPripad1
        '
        Me.BCheckEditDokoncitPripad1.EnterIndex = 0
        Me.BCheckEditDokoncitPripad1.EnterMoveNextControl = True
        Me.BCheckEditDokoncitPripad1.EnterStop = False
        Me.BCheckEditDokoncitPripad1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDokoncitPripad1, "BCheckEditDokoncitPripad1")
        Me.BCheckEditDokoncitPripad1.Name = "BCheckEditDokoncitPripad1"
        Me.BCheckEditDokoncitPripad1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDokoncitPripad1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDokoncitPripad1.Properties.Caption = resources.GetString("BCheckEditDokoncitPripad1.Properties.Caption")
        Me.BCheckEditDokoncitPripad1.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZodpovednyVyber
        '
        Me.BImageComboBoxEditZodpovednyVyber.EnterIndex = 0
        Me.BImageComboBoxEditZodpovednyVyber.EnterStop = False
        Me.BImageComboBoxEditZodpovednyVyber.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZodpovednyVyber, "BImageComboBoxEditZodpovednyVyber")
        Me.BImageComboBoxEditZodpovednyVyber.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditZodpovednyVyber.Name = "BImageComboBoxEditZodpovednyVyber"
        Me.BImageComboBoxEditZodpovednyVyber.NoUpAndDown = True
        Me.BImageComboBoxEditZodpovednyVyber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZodpovednyVyber.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZodpovednyVyber.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNaOtazku4
        '
        Me.BCheckEditNaOtazku4.EnterIndex = 0
        Me.BCheckEditNaOtazku4.EnterMoveNextControl = True
        Me.BCheckEditNaOtazku4.EnterStop = False
        Me.BCheckEditNaOtazku4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNaOtazku4, "BCheckEditNaOtazku4")
        Me.BCheckEditNaOtazku4.Name = "BCheckEditNaOtazku4"
        Me.BCheckEditNaOtazku4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNaOtazku4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNaOtazku4.Properties.Caption = resources.GetString("BCheckEditNaOtazku4.Properties.Caption")
        Me.BCheckEditNaOtazku4.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNaOtazku3
        '
        Me.BCheckEditNaOtazku3.EnterIndex = 0
        Me.BCheckEditNaOtazku3.EnterMoveNextControl = True
        Me.BCheckEditNaOtazku3.EnterStop = False
        Me.BCheckEditNaOtazku3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNaOtazku3, "BCheckEditNaOtazku3")
        Me.BCheckEditNaOtazku3.Name = "BCheckEditNaOtazku3"
        Me.BCheckEditNaOtazku3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNaOtazku3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNaOtazku3.Properties.Caption = resources.GetString("BCheckEditNaOtazku3.Properties.Caption")
        Me.BCheckEditNaOtazku3.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNaOtazku2
        '
        Me.BCheckEditNaOtazku2.EnterIndex = 0
        Me.BCheckEditNaOtazku2.EnterMoveNextControl = True
        Me.BCheckEditNaOtazku2.EnterStop = False
        Me.BCheckEditNaOtazku2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNaOtazku2, "BCheckEditNaOtazku2")
        Me.BCheckEditNaOtazku2.Name = "BCheckEditNaOtazku2"
        Me.BCheckEditNaOtazku2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNaOtazku2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNaOtazku2.Properties.Caption = resources.GetString("BCheckEditNaOtazku2.Properties.Caption")
        Me.BCheckEditNaOtazku2.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNaOtazku1
        '
        Me.BCheckEditNaOtazku1.EnterIndex = 0
        Me.BCheckEditNaOtazku1.EnterMoveNextControl = True
        Me.BCheckEditNaOtazku1.EnterStop = False
        Me.BCheckEditNaOtazku1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNaOtazku1, "BCheckEditNaOtazku1")
        Me.BCheckEditNaOtazku1.Name = "BCheckEditNaOtazku1"
        Me.BCheckEditNaOtazku1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNaOtazku1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNaOtazku1.Properties.Caption = resources.GetString("BCheckEditNaOtazku1.Properties.Caption")
        Me.BCheckEditNaOtazku1.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditAAlebo
        '
        Me.BImageComboBoxEditAAlebo.EnterIndex = 0
        Me.BImageComboBoxEditAAlebo.EnterStop = False
        Me.BImageComboBoxEditAAlebo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditAAlebo, "BImageComboBoxEditAAlebo")
        Me.BImageComboBoxEditAAlebo.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditAAlebo.Name = "BImageComboBoxEditAAlebo"
        Me.BImageComboBoxEditAAlebo.NoUpAndDown = True
        Me.BImageComboBoxEditAAlebo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditAAlebo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditAAlebo.StyleController = Me.BLayoutControl1
        '
        'BCalcEditOpakovatHod
        '
        Me.BCalcEditOpakovatHod.EnterIndex = 0
        Me.BCalcEditOpakovatHod.EnterStop = False
        Me.BCalcEditOpakovatHod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOpakovatHod, "BCalcEditOpakovatHod")
        Me.BCalcEditOpakovatHod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOpakovatHod.Name = "BCalcEditOpakovatHod"
        Me.BCalcEditOpakovatHod.NemenitDisabledColor = False
        Me.BCalcEditOpakovatHod.NezobrazovatKalkulacku = True
        Me.BCalcEditOpakovatHod.NezobrazovatNulu = False
        Me.BCalcEditOpakovatHod.StyleController = Me.BLayoutControl1
        Me.BCalcEditOpakovatHod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditOpakovatNotif
        '
        Me.BCheckEditOpakovatNotif.EnterIndex = 0
        Me.BCheckEditOpakovatNotif.EnterStop = False
        Me.BCheckEditOpakovatNotif.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOpakovatNotif, "BCheckEditOpakovatNotif")
        Me.BCheckEditOpakovatNotif.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOpakovatNotif.Name = "BCheckEditOpakovatNotif"
        Me.BCheckEditOpakovatNotif.Properties.Caption = resources.GetString("BCheckEditOpakovatNotif.Properties.Caption")
        Me.BCheckEditOpakovatNotif.StyleController = Me.BLayoutControl1
        '
        'BButtonEditPrilohaObrazok
        '
        Me.BButtonEditPrilohaObrazok.EnterIndex = 0
        Me.BButtonEditPrilohaObrazok.EnterStop = False
        Me.BButtonEditPrilohaObrazok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditPrilohaObrazok, "BButtonEditPrilohaObrazok")
        Me.BButtonEditPrilohaObrazok.MenuManager = Me.BarManagerEdit
        Me.BButtonEditPrilohaObrazok.Name = "BButtonEditPrilohaObrazok"
        Me.BButtonEditPrilohaObrazok.NoUpAndDown = True
        Me.BButtonEditPrilohaObrazok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditPrilohaObrazok.StyleController = Me.BLayoutControl1
        '
        'DurationEditUloha
        '
        resources.ApplyResources(Me.DurationEditUloha, "DurationEditUloha")
        Me.DurationEditUloha.MenuManager = Me.BarManagerEdit
        Me.DurationEditUloha.Name = "DurationEditUloha"
        Me.DurationEditUloha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("DurationEditUloha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DurationEditUloha.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPripomienkaUloha
        '
        Me.BCheckEditPripomienkaUloha.EnterIndex = 0
        Me.BCheckEditPripomienkaUloha.EnterMoveNextControl = True
        Me.BCheckEditPripomienkaUloha.EnterStop = False
        Me.BCheckEditPripomienkaUloha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPripomienkaUloha, "BCheckEditPripomienkaUloha")
        Me.BCheckEditPripomienkaUloha.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPripomienkaUloha.Name = "BCheckEditPripomienkaUloha"
        Me.BCheckEditPripomienkaUloha.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPripomienkaUloha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPripomienkaUloha.Properties.Caption = resources.GetString("BCheckEditPripomienkaUloha.Properties.Caption")
        Me.BCheckEditPripomienkaUloha.StyleController = Me.BLayoutControl1
        '
        'BSpinEditPoradie
        '
        resources.ApplyResources(Me.BSpinEditPoradie, "BSpinEditPoradie")
        Me.BSpinEditPoradie.EnterMoveNextControl = True
        Me.BSpinEditPoradie.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPoradie.Name = "BSpinEditPoradie"
        Me.BSpinEditPoradie.NoUpAndDown = True
        Me.BSpinEditPoradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditPoradie.StyleController = Me.BLayoutControl1
        '
        'BLookUpZodpovedny
        '
        Me.BLookUpZodpovedny.DajLenPrezeranie = False
        Me.BLookUpZodpovedny.EditValueObject = Nothing
        Me.BLookUpZodpovedny.EnterIndex = 0
        Me.BLookUpZodpovedny.EnterMoveNextControl = True
        Me.BLookUpZodpovedny.EnterStop = False
        Me.BLookUpZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpZodpovedny, "BLookUpZodpovedny")
        Me.BLookUpZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
        Me.BLookUpZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpZodpovedny.NoUpAndDown = True
        Me.BLookUpZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpZodpovedny.Properties.NullText = resources.GetString("BLookUpZodpovedny.Properties.NullText")
        Me.BLookUpZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPercenta
        '
        Me.BCalcEditPercenta.EnterIndex = 0
        Me.BCalcEditPercenta.EnterMoveNextControl = True
        Me.BCalcEditPercenta.EnterStop = False
        Me.BCalcEditPercenta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercenta, "BCalcEditPercenta")
        Me.BCalcEditPercenta.Name = "BCalcEditPercenta"
        Me.BCalcEditPercenta.NemenitDisabledColor = False
        Me.BCalcEditPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditPercenta.NezobrazovatNulu = False
        Me.BCalcEditPercenta.Properties.MaxLength = 2
        Me.BCalcEditPercenta.Properties.Precision = 0
        Me.BCalcEditPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercenta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BMemoEditKomentar
        '
        resources.ApplyResources(Me.BMemoEditKomentar, "BMemoEditKomentar")
        Me.BMemoEditKomentar.Name = "BMemoEditKomentar"
        Me.BMemoEditKomentar.NoUpAndDown = False
        Me.BMemoEditKomentar.StyleController = Me.BLayoutControl1
        '
        'BTextEditZadanie
        '
        Me.BTextEditZadanie.EnterIndex = 0
        Me.BTextEditZadanie.EnterMoveNextControl = True
        Me.BTextEditZadanie.EnterStop = False
        Me.BTextEditZadanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZadanie, "BTextEditZadanie")
        Me.BTextEditZadanie.MenuManager = Me.BarManagerEdit
        Me.BTextEditZadanie.Name = "BTextEditZadanie"
        Me.BTextEditZadanie.NoUpAndDown = True
        Me.BTextEditZadanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZadanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZadanie.ReadOnlyKeepNormalColors = True
        Me.BTextEditZadanie.StyleController = Me.BLayoutControl1
        '
        'BLookUpKat1
        '
        Me.BLookUpKat1.DajLenPrezeranie = False
        Me.BLookUpKat1.EditValueObject = Nothing
        Me.BLookUpKat1.EnterIndex = 0
        Me.BLookUpKat1.EnterMoveNextControl = True
        Me.BLookUpKat1.EnterStop = False
        Me.BLookUpKat1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKat1, "BLookUpKat1")
        Me.BLookUpKat1.MenuManager = Me.BarManagerEdit
        Me.BLookUpKat1.Name = "BLookUpKat1"
        Me.BLookUpKat1.NoCriteriaAutoHodnota = False
        Me.BLookUpKat1.NoUpAndDown = True
        Me.BLookUpKat1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKat1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKat1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKat1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKat1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKat1.Properties.NullText = resources.GetString("BLookUpKat1.Properties.NullText")
        Me.BLookUpKat1.StyleController = Me.BLayoutControl1
        Me.BLookUpKat1.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpPlanAktivita
        '
        Me.BGridLookUpPlanAktivita.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpPlanAktivita, "BGridLookUpPlanAktivita")
        Me.BGridLookUpPlanAktivita.EditValueObject = Nothing
        Me.BGridLookUpPlanAktivita.EnterIndex = 0
        Me.BGridLookUpPlanAktivita.EnterMoveNextControl = True
        Me.BGridLookUpPlanAktivita.EnterStop = False
        Me.BGridLookUpPlanAktivita.Funkcie = Nothing
        Me.BGridLookUpPlanAktivita.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpPlanAktivita.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpPlanAktivita.Name = "BGridLookUpPlanAktivita"
        Me.BGridLookUpPlanAktivita.NoCriteriaAutoHodnota = False
        Me.BGridLookUpPlanAktivita.NoUpAndDown = False
        Me.BGridLookUpPlanAktivita.ParentObject = Nothing
        Me.BGridLookUpPlanAktivita.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpPlanAktivita.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpPlanAktivita.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpPlanAktivita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpPlanAktivita.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpPlanAktivita.Properties.ImmediatePopup = True
        Me.BGridLookUpPlanAktivita.Properties.NullText = resources.GetString("BGridLookUpPlanAktivita.Properties.NullText")
        Me.BGridLookUpPlanAktivita.Properties.PopupView = Me.GridView2
        Me.BGridLookUpPlanAktivita.StyleController = Me.BLayoutControl1
        Me.BGridLookUpPlanAktivita.VypniEditTlacitka = False
        Me.BGridLookUpPlanAktivita.VypniTriBodkyTlacitka = False
        Me.BGridLookUpPlanAktivita.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BMemoEditPopisUlohy
        '
        resources.ApplyResources(Me.BMemoEditPopisUlohy, "BMemoEditPopisUlohy")
        Me.BMemoEditPopisUlohy.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisUlohy.Name = "BMemoEditPopisUlohy"
        Me.BMemoEditPopisUlohy.NoUpAndDown = False
        Me.BMemoEditPopisUlohy.StyleController = Me.BLayoutControl1
        '
        'BSpinEditDalsiaUloha1
        '
        resources.ApplyResources(Me.BSpinEditDalsiaUloha1, "BSpinEditDalsiaUloha1")
        Me.BSpinEditDalsiaUloha1.EnterMoveNextControl = True
        Me.BSpinEditDalsiaUloha1.Name = "BSpinEditDalsiaUloha1"
        Me.BSpinEditDalsiaUloha1.NoUpAndDown = True
        Me.BSpinEditDalsiaUloha1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditDalsiaUloha1.StyleController = Me.BLayoutControl1
        '
        'BSpinEditDalsiaUloha2
        '
        resources.ApplyResources(Me.BSpinEditDalsiaUloha2, "BSpinEditDalsiaUloha2")
        Me.BSpinEditDalsiaUloha2.EnterMoveNextControl = True
        Me.BSpinEditDalsiaUloha2.Name = "BSpinEditDalsiaUloha2"
        Me.BSpinEditDalsiaUloha2.NoUpAndDown = True
        Me.BSpinEditDalsiaUloha2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditDalsiaUloha2.StyleController = Me.BLayoutControl1
        '
        'BLookUpStav1
        '
        Me.BLookUpStav1.DajLenPrezeranie = False
        Me.BLookUpStav1.EditValueObject = Nothing
        Me.BLookUpStav1.EnterIndex = 0
        Me.BLookUpStav1.EnterMoveNextControl = True
        Me.BLookUpStav1.EnterStop = False
        Me.BLookUpStav1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpStav1, "BLookUpStav1")
        Me.BLookUpStav1.Name = "BLookUpStav1"
        Me.BLookUpStav1.NoCriteriaAutoHodnota = False
        Me.BLookUpStav1.NoUpAndDown = True
        Me.BLookUpStav1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpStav1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpStav1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpStav1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpStav1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpStav1.Properties.NullText = resources.GetString("BLookUpStav1.Properties.NullText")
        Me.BLookUpStav1.StyleController = Me.BLayoutControl1
        Me.BLookUpStav1.VypniTriBodkyTlacitka = False
        '
        'BCheckedComboBoxDalsiZodp
        '
        Me.BCheckedComboBoxDalsiZodp.EnterMoveNextControl = True
        Me.BCheckedComboBoxDalsiZodp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxDalsiZodp, "BCheckedComboBoxDalsiZodp")
        Me.BCheckedComboBoxDalsiZodp.Name = "BCheckedComboBoxDalsiZodp"
        Me.BCheckedComboBoxDalsiZodp.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxDalsiZodp.NoUpAndDown = False
        Me.BCheckedComboBoxDalsiZodp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxDalsiZodp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxDalsiZodp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxDalsiZodp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxDalsiZodp.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxDalsiZodp.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxSleduju
        '
        Me.BCheckedComboBoxSleduju.EnterMoveNextControl = True
        Me.BCheckedComboBoxSleduju.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxSleduju, "BCheckedComboBoxSleduju")
        Me.BCheckedComboBoxSleduju.Name = "BCheckedComboBoxSleduju"
        Me.BCheckedComboBoxSleduju.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxSleduju.NoUpAndDown = False
        Me.BCheckedComboBoxSleduju.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxSleduju.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxSleduju.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxSleduju.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxSleduju.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxSleduju.StyleController = Me.BLayoutControl1
        '
        'BSpinEditDalsiaUloha3
        '
        resources.ApplyResources(Me.BSpinEditDalsiaUloha3, "BSpinEditDalsiaUloha3")
        Me.BSpinEditDalsiaUloha3.EnterMoveNextControl = True
        Me.BSpinEditDalsiaUloha3.Name = "BSpinEditDalsiaUloha3"
        Me.BSpinEditDalsiaUloha3.NoUpAndDown = True
        Me.BSpinEditDalsiaUloha3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditDalsiaUloha3.StyleController = Me.BLayoutControl1
        '
        'BSpinEditDalsiaUloha4
        '
        resources.ApplyResources(Me.BSpinEditDalsiaUloha4, "BSpinEditDalsiaUloha4")
        Me.BSpinEditDalsiaUloha4.EnterMoveNextControl = True
        Me.BSpinEditDalsiaUloha4.Name = "BSpinEditDalsiaUloha4"
        Me.BSpinEditDalsiaUloha4.NoUpAndDown = True
        Me.BSpinEditDalsiaUloha4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BSpinEditDalsiaUloha4.StyleController = Me.BLayoutControl1
        '
        'BLookUpStav2
        '
        Me.BLookUpStav2.DajLenPrezeranie = False
        Me.BLookUpStav2.EditValueObject = Nothing
        Me.BLookUpStav2.EnterIndex = 0
        Me.BLookUpStav2.EnterMoveNextControl = True
        Me.BLookUpStav2.EnterStop = False
        Me.BLookUpStav2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpStav2, "BLookUpStav2")
        Me.BLookUpStav2.Name = "BLookUpStav2"
        Me.BLookUpStav2.NoCriteriaAutoHodnota = False
        Me.BLookUpStav2.NoUpAndDown = True
        Me.BLookUpStav2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpStav2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpStav2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpStav2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpStav2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpStav2.Properties.NullText = resources.GetString("BLookUpStav2.Properties.NullText")
        Me.BLookUpStav2.StyleController = Me.BLayoutControl1
        Me.BLookUpStav2.VypniTriBodkyTlacitka = False
        '
        'BCalcEditDalsiaUlohaTermin1
        '
        resources.ApplyResources(Me.BCalcEditDalsiaUlohaTermin1, "BCalcEditDalsiaUlohaTermin1")
        Me.BCalcEditDalsiaUlohaTermin1.EnterMoveNextControl = True
        Me.BCalcEditDalsiaUlohaTermin1.Name = "BCalcEditDalsiaUlohaTermin1"
        Me.BCalcEditDalsiaUlohaTermin1.NoUpAndDown = True
        Me.BCalcEditDalsiaUlohaTermin1.Properties.MaxLength = 2
        Me.BCalcEditDalsiaUlohaTermin1.StyleController = Me.BLayoutControl1
        '
        'BCalcEditDalsiaUlohaTermin2
        '
        resources.ApplyResources(Me.BCalcEditDalsiaUlohaTermin2, "BCalcEditDalsiaUlohaTermin2")
        Me.BCalcEditDalsiaUlohaTermin2.EnterMoveNextControl = True
        Me.BCalcEditDalsiaUlohaTermin2.Name = "BCalcEditDalsiaUlohaTermin2"
        Me.BCalcEditDalsiaUlohaTermin2.NoUpAndDown = True
        Me.BCalcEditDalsiaUlohaTermin2.Properties.MaxLength = 2
        Me.BCalcEditDalsiaUlohaTermin2.StyleController = Me.BLayoutControl1
        '
        'BCalcEditDalsiaUlohaTermin3
        '
        resources.ApplyResources(Me.BCalcEditDalsiaUlohaTermin3, "BCalcEditDalsiaUlohaTermin3")
        Me.BCalcEditDalsiaUlohaTermin3.EnterMoveNextControl = True
        Me.BCalcEditDalsiaUlohaTermin3.Name = "BCalcEditDalsiaUlohaTermin3"
        Me.BCalcEditDalsiaUlohaTermin3.NoUpAndDown = True
        Me.BCalcEditDalsiaUlohaTermin3.Properties.MaxLength = 2
        Me.BCalcEditDalsiaUlohaTermin3.StyleController = Me.BLayoutControl1
        '
        'BCalcEditDalsiaUlohaTermin4
        '
        resources.ApplyResources(Me.BCalcEditDalsiaUlohaTermin4, "BCalcEditDalsiaUlohaTermin4")
        Me.BCalcEditDalsiaUlohaTermin4.EnterMoveNextControl = True
        Me.BCalcEditDalsiaUlohaTermin4.Name = "BCalcEditDalsiaUlohaTermin4"
        Me.BCalcEditDalsiaUlohaTermin4.NoUpAndDown = True
        Me.BCalcEditDalsiaUlohaTermin4.Properties.MaxLength = 2
        Me.BCalcEditDalsiaUlohaTermin4.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZodpovednyVyber1
        '
        Me.BImageComboBoxEditZodpovednyVyber1.EnterIndex = 0
        Me.BImageComboBoxEditZodpovednyVyber1.EnterStop = False
        Me.BImageComboBoxEditZodpovednyVyber1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZodpovednyVyber1, "BImageComboBoxEditZodpovednyVyber1")
        Me.BImageComboBoxEditZodpovednyVyber1.Name = "BImageComboBoxEditZodpovednyVyber1"
        Me.BImageComboBoxEditZodpovednyVyber1.NoUpAndDown = True
        Me.BImageComboBoxEditZodpovednyVyber1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZodpovednyVyber1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZodpovednyVyber1.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZodpovednyVyber2
        '
        Me.BImageComboBoxEditZodpovednyVyber2.EnterIndex = 0
        Me.BImageComboBoxEditZodpovednyVyber2.EnterStop = False
        Me.BImageComboBoxEditZodpovednyVyber2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZodpovednyVyber2, "BImageComboBoxEditZodpovednyVyber2")
        Me.BImageComboBoxEditZodpovednyVyber2.Name = "BImageComboBoxEditZodpovednyVyber2"
        Me.BImageComboBoxEditZodpovednyVyber2.NoUpAndDown = True
        Me.BImageComboBoxEditZodpovednyVyber2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZodpovednyVyber2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZodpovednyVyber2.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZodpovednyVyber3
        '
        Me.BImageComboBoxEditZodpovednyVyber3.EnterIndex = 0
        Me.BImageComboBoxEditZodpovednyVyber3.EnterStop = False
        Me.BImageComboBoxEditZodpovednyVyber3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZodpovednyVyber3, "BImageComboBoxEditZodpovednyVyber3")
        Me.BImageComboBoxEditZodpovednyVyber3.Name = "BImageComboBoxEditZodpovednyVyber3"
        Me.BImageComboBoxEditZodpovednyVyber3.NoUpAndDown = True
        Me.BImageComboBoxEditZodpovednyVyber3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZodpovednyVyber3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZodpovednyVyber3.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZodpovednyVyber4
        '
        Me.BImageComboBoxEditZodpovednyVyber4.EnterIndex = 0
        Me.BImageComboBoxEditZodpovednyVyber4.EnterStop = False
        Me.BImageComboBoxEditZodpovednyVyber4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZodpovednyVyber4, "BImageComboBoxEditZodpovednyVyber4")
        Me.BImageComboBoxEditZodpovednyVyber4.Name = "BImageComboBoxEditZodpovednyVyber4"
        Me.BImageComboBoxEditZodpovednyVyber4.NoUpAndDown = True
        Me.BImageComboBoxEditZodpovednyVyber4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZodpovednyVyber4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZodpovednyVyber4.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDokoncitPripad2
        '
        Me.BCheckEditDokoncitPripad2.EnterIndex = 0
        Me.BCheckEditDokoncitPripad2.EnterMoveNextControl = True
        Me.BCheckEditDokoncitPripad2.EnterStop = False
        Me.BCheckEditDokoncitPripad2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDokoncitPripad2, "BCheckEditDokoncitPripad2")
        Me.BCheckEditDokoncitPripad2.Name = "BCheckEditDokoncitPripad2"
        Me.BCheckEditDokoncitPripad2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDokoncitPripad2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDokoncitPripad2.Properties.Caption = resources.GetString("BCheckEditDokoncitPripad2.Properties.Caption")
        Me.BCheckEditDokoncitPripad2.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BMemoEditKomentar
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 174)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(669, 94)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpKat1
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(215, 157)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(177, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditOpakovatHod
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(393, 24)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(127, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditOpakovatNotif
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 143)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(546, 24)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BButtonEditPrilohaObrazok
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 111)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(546, 24)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem11, Me.EmptySpaceItem2, Me.LayoutControlItem7, Me.EmptySpaceItem3, Me.BLayoutControlItem1, Me.LayoutControlItem10, Me.LayoutControlItem3, Me.LayoutControlItemPopisText, Me.SimpleLabelItem2, Me.BLayoutControlItem2, Me.SimpleLabelItem1, Me.BLayoutControlItem7, Me.EmptySpaceItem4, Me.LayoutControlItem87, Me.BLayoutControlItem8, Me.BLayoutControlItem3, Me.EmptySpaceItem5, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem17, Me.EmptySpaceItem7, Me.SimpleLabelItem3, Me.BLayoutControlItem6, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.SimpleLabelItem6, Me.SimpleLabelItem5, Me.EmptySpaceItem13, Me.BLayoutControlItem21, Me.BLayoutControlItem22, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.BLayoutControlItem23, Me.BLayoutControlItem24, Me.BLayoutControlItem25})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(910, 426)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BGridLookUpPlanAktivita
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditPercenta
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 117)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpZodpovedny
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(458, 117)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(52, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(420, 141)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(204, 24)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.DurationEditUloha
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(84, 141)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(113, 24)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 357)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(890, 49)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSpinEditPoradie
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(121, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(769, 24)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSpinEditDalsiaUloha1
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 211)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(139, 24)
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(80, 20)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditPripomienkaUloha
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 141)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditZadanie
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(197, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(693, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItemPopisText
        '
        Me.LayoutControlItemPopisText.Control = Me.BMemoEditPopisUlohy
        resources.ApplyResources(Me.LayoutControlItemPopisText, "LayoutControlItemPopisText")
        Me.LayoutControlItemPopisText.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemPopisText.MaxSize = New System.Drawing.Size(0, 69)
        Me.LayoutControlItemPopisText.MinSize = New System.Drawing.Size(81, 69)
        Me.LayoutControlItemPopisText.Name = "LayoutControlItemPopisText"
        Me.LayoutControlItemPopisText.Size = New System.Drawing.Size(890, 69)
        Me.LayoutControlItemPopisText.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPopisText.TextSize = New System.Drawing.Size(62, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 189)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(890, 22)
        Me.SimpleLabelItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(112, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSpinEditDalsiaUloha2
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 235)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(139, 26)
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(80, 20)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 335)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(890, 22)
        Me.SimpleLabelItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(646, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BLookUpStav1
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(643, 211)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(247, 26)
        Me.BLayoutControlItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(111, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(633, 211)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 50)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.Control = Me.BCheckedComboBoxDalsiZodp
        resources.ApplyResources(Me.LayoutControlItem87, "LayoutControlItem87")
        Me.LayoutControlItem87.Location = New System.Drawing.Point(617, 117)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(273, 24)
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckedComboBoxSleduju
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(624, 141)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(266, 24)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BImageComboBoxEditAAlebo
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 261)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(139, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(139, 261)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(751, 24)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BSpinEditDalsiaUloha3
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 285)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(139, 24)
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(80, 20)
        Me.BLayoutControlItem9.TextToControlDistance = 5
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BSpinEditDalsiaUloha4
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 309)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(139, 26)
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(80, 20)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckEditNaOtazku1
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(139, 211)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(75, 24)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCheckEditNaOtazku2
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(139, 235)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(75, 26)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCheckEditNaOtazku3
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(139, 285)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(75, 24)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCheckEditNaOtazku4
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(139, 309)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(75, 26)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BLookUpStav2
        resources.ApplyResources(Me.BLayoutControlItem17, "BLayoutControlItem17")
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(643, 285)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(247, 26)
        Me.BLayoutControlItem17.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 0)
        Me.BLayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(111, 13)
        Me.BLayoutControlItem17.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(633, 285)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 50)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(121, 117)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(111, 24)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(107, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditDalsiaUlohaTermin1
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(420, 211)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(94, 24)
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(32, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BCalcEditDalsiaUlohaTermin2
        resources.ApplyResources(Me.BLayoutControlItem18, "BLayoutControlItem18")
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(420, 235)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(94, 26)
        Me.BLayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(32, 13)
        Me.BLayoutControlItem18.TextToControlDistance = 5
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BCalcEditDalsiaUlohaTermin3
        resources.ApplyResources(Me.BLayoutControlItem19, "BLayoutControlItem19")
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(420, 285)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(94, 24)
        Me.BLayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(32, 13)
        Me.BLayoutControlItem19.TextToControlDistance = 5
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BCalcEditDalsiaUlohaTermin4
        resources.ApplyResources(Me.BLayoutControlItem20, "BLayoutControlItem20")
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(420, 309)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(94, 26)
        Me.BLayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(32, 13)
        Me.BLayoutControlItem20.TextToControlDistance = 5
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(410, 211)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 50)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(410, 285)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 50)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(514, 285)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(119, 50)
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(115, 13)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(514, 211)
        Me.SimpleLabelItem5.MaxSize = New System.Drawing.Size(0, 24)
        Me.SimpleLabelItem5.MinSize = New System.Drawing.Size(119, 24)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(119, 50)
        Me.SimpleLabelItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(115, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(232, 117)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BImageComboBoxEditZodpovednyVyber
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(242, 117)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(216, 24)
        resources.ApplyResources(Me.BLayoutControlItem21, "BLayoutControlItem21")
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem22
        '
        Me.BLayoutControlItem22.Control = Me.BImageComboBoxEditZodpovednyVyber1
        resources.ApplyResources(Me.BLayoutControlItem22, "BLayoutControlItem22")
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(214, 211)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(196, 24)
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BImageComboBoxEditZodpovednyVyber2
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(214, 235)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(196, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BImageComboBoxEditZodpovednyVyber3
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(214, 285)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(196, 24)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BImageComboBoxEditZodpovednyVyber4
        resources.ApplyResources(Me.BLayoutControlItem15, "BLayoutControlItem15")
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(214, 309)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(196, 26)
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCheckEditDokoncitPripad1
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(643, 237)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(247, 24)
        Me.BLayoutControlItem16.TextVisible = False
        '
        'BLayoutControlItem23
        '
        Me.BLayoutControlItem23.Control = Me.BCheckEditDokoncitPripad2
        resources.ApplyResources(Me.BLayoutControlItem23, "BLayoutControlItem23")
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(643, 311)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(247, 24)
        Me.BLayoutControlItem23.TextVisible = False
        '
        'BLayoutControlItem24
        '
        Me.BLayoutControlItem24.Control = Me.BCheckEditZobrazovatSledovatelom
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(197, 141)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(223, 24)
        Me.BLayoutControlItem24.TextVisible = False
        '
        'BCheckEditKalendar
        '
        Me.BCheckEditKalendar.EnterIndex = 0
        Me.BCheckEditKalendar.EnterStop = False
        Me.BCheckEditKalendar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKalendar, "BCheckEditKalendar")
        Me.BCheckEditKalendar.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKalendar.Name = "BCheckEditKalendar"
        Me.BCheckEditKalendar.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditKalendar.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem25
        '
        Me.BLayoutControlItem25.Control = Me.BCheckEditKalendar
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(0, 165)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(890, 24)
        Me.BLayoutControlItem25.TextVisible = False
        '
        'EditPredpisUlohy
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditPredpisUlohy.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditPredpisUlohy"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZobrazovatSledovatelom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDokoncitPripad1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZodpovednyVyber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNaOtazku4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNaOtazku3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNaOtazku2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNaOtazku1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditAAlebo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOpakovatHod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOpakovatNotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditPrilohaObrazok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DurationEditUloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPripomienkaUloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpPlanAktivita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisUlohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditDalsiaUloha1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditDalsiaUloha2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStav1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxDalsiZodp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxSleduju.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditDalsiaUloha3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditDalsiaUloha4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStav2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDalsiaUlohaTermin1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDalsiaUlohaTermin2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDalsiaUlohaTermin3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDalsiaUlohaTermin4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZodpovednyVyber1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZodpovednyVyber2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZodpovednyVyber3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZodpovednyVyber4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDokoncitPripad2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
