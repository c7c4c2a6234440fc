Partial Class EditPripadSchvalovanie
    Inherits ObneDor.EcoSun.Win.EditPripadBase

    'Kód vytvorený v Návrhári formulárov Windows
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPripadSchvalovanie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridLookUpEditZariadenie = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditPrevadzka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUlohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPodpripady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSpravy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditPopis2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditNadProjekt = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpKategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditTerminDokoncenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.ImageComboBoxEditPriorita = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditPercenta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckDokonceny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpPodkategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatumVytvorenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpVytvoril = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditVynosyPlan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditOtvorene = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditVynosy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditUzavrete = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckedComboBoxDalsiZodp = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlItemPopis2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem87 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCalcEditDobaSplatnosti = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BGridLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditNadProjekt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDokoncenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDokoncenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckDokonceny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpPodkategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVytvorenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVytvorenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVynosyPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOtvorene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOtvorene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVynosy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUzavrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUzavrete.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxDalsiZodp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 452)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(568, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDobaSplatnosti)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditNadProjekt)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKategoria)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminDokoncenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpStav)
        Me.BLayoutControl1.Controls.Add(Me.ImageComboBoxEditPriorita)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercenta)
        Me.BLayoutControl1.Controls.Add(Me.BCheckDokonceny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpPodkategoria)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVytvorenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVytvoril)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVynosyPlan)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOtvorene)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVynosy)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditUzavrete)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxDalsiZodp)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPopis2})
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(622, 228, 450, 400))
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(568, 428)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BGridLookUpEditZariadenie
        '
        Me.BGridLookUpEditZariadenie.CriteriaIgnorovat = False
        Me.BGridLookUpEditZariadenie.DajLenPrezeranie = False
        Me.BGridLookUpEditZariadenie.DetailMember = Nothing
        Me.BGridLookUpEditZariadenie.EditValueObject = Nothing
        Me.BGridLookUpEditZariadenie.EnterIndex = 0
        Me.BGridLookUpEditZariadenie.EnterMoveNextControl = True
        Me.BGridLookUpEditZariadenie.EnterStop = False
        Me.BGridLookUpEditZariadenie.Funkcie = Nothing
        Me.BGridLookUpEditZariadenie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditZariadenie.LinqIFSource = Nothing
        Me.BGridLookUpEditZariadenie.Location = New System.Drawing.Point(99, 153)
        Me.BGridLookUpEditZariadenie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditZariadenie.Name = "BGridLookUpEditZariadenie"
        Me.BGridLookUpEditZariadenie.NoUpAndDown = True
        Me.BGridLookUpEditZariadenie.OknoZVonka = False
        Me.BGridLookUpEditZariadenie.ParentObject = Nothing
        Me.BGridLookUpEditZariadenie.Properties.AllowMouseWheel = False
        Me.BGridLookUpEditZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditZariadenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditZariadenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditZariadenie.Properties.NullText = "-"
        Me.BGridLookUpEditZariadenie.Properties.PopupView = Me.GridView3
        Me.BGridLookUpEditZariadenie.Size = New System.Drawing.Size(178, 20)
        Me.BGridLookUpEditZariadenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditZariadenie.TabIndex = 187
        Me.BGridLookUpEditZariadenie.View = Nothing
        Me.BGridLookUpEditZariadenie.VypniEditTlacitka = False
        Me.BGridLookUpEditZariadenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditZariadenie.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditPrevadzka
        '
        Me.BGridLookUpEditPrevadzka.CriteriaIgnorovat = False
        Me.BGridLookUpEditPrevadzka.DajLenPrezeranie = False
        Me.BGridLookUpEditPrevadzka.DetailMember = Nothing
        Me.BGridLookUpEditPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditPrevadzka.EnterMoveNextControl = True
        Me.BGridLookUpEditPrevadzka.EnterStop = False
        Me.BGridLookUpEditPrevadzka.Funkcie = Nothing
        Me.BGridLookUpEditPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditPrevadzka.LinqIFSource = Nothing
        Me.BGridLookUpEditPrevadzka.Location = New System.Drawing.Point(99, 129)
        Me.BGridLookUpEditPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditPrevadzka.Name = "BGridLookUpEditPrevadzka"
        Me.BGridLookUpEditPrevadzka.NoUpAndDown = True
        Me.BGridLookUpEditPrevadzka.OknoZVonka = False
        Me.BGridLookUpEditPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditPrevadzka.Properties.AllowMouseWheel = False
        Me.BGridLookUpEditPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditPrevadzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditPrevadzka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditPrevadzka.Properties.NullText = "-"
        Me.BGridLookUpEditPrevadzka.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BGridLookUpEditPrevadzka.Size = New System.Drawing.Size(178, 20)
        Me.BGridLookUpEditPrevadzka.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditPrevadzka.TabIndex = 186
        Me.BGridLookUpEditPrevadzka.View = Nothing
        Me.BGridLookUpEditPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditPrevadzka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(12, 195)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPoznamka
        Me.BXtraTabControl1.Size = New System.Drawing.Size(544, 221)
        Me.BXtraTabControl1.TabIndex = 31
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabUlohy, Me.tabPodpripady, Me.tabPrilohy, Me.tabSpravy})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabPoznamka
        '
        Me.tabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = True
        Me.tabPoznamka.PageVisibleOnFirstStart = True
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = False
        Me.tabPoznamka.Size = New System.Drawing.Size(542, 193)
        Me.tabPoznamka.Text = resources.GetString("tabPoznamka.Text")
        Me.tabPoznamka.Visibility = True
        '
        'tabUlohy
        '
        Me.tabUlohy.ImageOptions.Image = My.Resources.Resources.BO_Task
        Me.tabUlohy.Name = "tabUlohy"
        Me.tabUlohy.PageVisibleByUser = True
        Me.tabUlohy.PageVisibleOnFirstStart = True
        Me.tabUlohy.RefreshPanelDataOnDeactivate = False
        Me.tabUlohy.Size = New System.Drawing.Size(542, 193)
        Me.tabUlohy.Text = resources.GetString("tabUlohy.Text")
        Me.tabUlohy.Visibility = True
        '
        'tabPodpripady
        '
        Me.tabPodpripady.ImageOptions.Image = My.Resources.Resources.ProjektOP
        Me.tabPodpripady.Name = "tabPodpripady"
        Me.tabPodpripady.PageVisibleByUser = True
        Me.tabPodpripady.PageVisibleOnFirstStart = False
        Me.tabPodpripady.RefreshPanelDataOnDeactivate = False
        Me.tabPodpripady.Size = New System.Drawing.Size(542, 193)
        Me.tabPodpripady.Text = resources.GetString("tabPodpripady.Text")
        Me.tabPodpripady.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        Me.tabPrilohy.Size = New System.Drawing.Size(542, 193)
        Me.tabPrilohy.Text = resources.GetString("tabPrilohy.Text")
        Me.tabPrilohy.Visibility = True
        '
        'tabSpravy
        '
        Me.tabSpravy.ImageOptions.Image = My.Resources.Resources.comment
        Me.tabSpravy.Name = "tabSpravy"
        Me.tabSpravy.PageVisibleByUser = True
        Me.tabSpravy.PageVisibleOnFirstStart = True
        Me.tabSpravy.RefreshPanelDataOnDeactivate = False
        Me.tabSpravy.Size = New System.Drawing.Size(542, 193)
        Me.tabSpravy.Text = resources.GetString("tabSpravy.Text")
        Me.tabSpravy.Visibility = True
        '
        'BGridLookUpEditOrganizacia
        '
        Me.BGridLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BGridLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BGridLookUpEditOrganizacia.DetailMember = Nothing
        Me.BGridLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditOrganizacia.EnterStop = False
        Me.BGridLookUpEditOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditOrganizacia.LinqIFSource = Nothing
        Me.BGridLookUpEditOrganizacia.Location = New System.Drawing.Point(99, 47)
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditOrganizacia.NoUpAndDown = True
        Me.BGridLookUpEditOrganizacia.OknoZVonka = False
        Me.BGridLookUpEditOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditOrganizacia.Properties.NullText = "-"
        Me.BGridLookUpEditOrganizacia.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditOrganizacia.Size = New System.Drawing.Size(290, 20)
        Me.BGridLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditOrganizacia.TabIndex = 30
        Me.BGridLookUpEditOrganizacia.ToolTip = resources.GetString("BGridLookUpEditOrganizacia.ToolTip")
        Me.BGridLookUpEditOrganizacia.View = Nothing
        Me.BGridLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BTextEditPopis2
        '
        Me.BTextEditPopis2.EnterIndex = 0
        Me.BTextEditPopis2.EnterMoveNextControl = True
        Me.BTextEditPopis2.EnterStop = False
        Me.BTextEditPopis2.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis2.Location = New System.Drawing.Point(92, 142)
        Me.BTextEditPopis2.Name = "BTextEditPopis2"
        Me.BTextEditPopis2.NoUpAndDown = True
        Me.BTextEditPopis2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis2.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis2.Size = New System.Drawing.Size(452, 20)
        Me.BTextEditPopis2.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis2.TabIndex = 28
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(99, 47)
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(115, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditCislo.TabIndex = 4
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(99, 81)
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(445, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.TabIndex = 5
        '
        'BGridLookUpEditNadProjekt
        '
        Me.BGridLookUpEditNadProjekt.CriteriaIgnorovat = False
        Me.BGridLookUpEditNadProjekt.DajLenPrezeranie = False
        Me.BGridLookUpEditNadProjekt.DetailMember = Nothing
        Me.BGridLookUpEditNadProjekt.EditValueObject = Nothing
        Me.BGridLookUpEditNadProjekt.EnterIndex = 0
        Me.BGridLookUpEditNadProjekt.EnterMoveNextControl = True
        Me.BGridLookUpEditNadProjekt.EnterStop = False
        Me.BGridLookUpEditNadProjekt.Funkcie = Nothing
        Me.BGridLookUpEditNadProjekt.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditNadProjekt.LinqIFSource = Nothing
        Me.BGridLookUpEditNadProjekt.Location = New System.Drawing.Point(99, 105)
        Me.BGridLookUpEditNadProjekt.Name = "BGridLookUpEditNadProjekt"
        Me.BGridLookUpEditNadProjekt.NoUpAndDown = True
        Me.BGridLookUpEditNadProjekt.OknoZVonka = False
        Me.BGridLookUpEditNadProjekt.ParentObject = Nothing
        Me.BGridLookUpEditNadProjekt.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditNadProjekt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditNadProjekt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditNadProjekt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditNadProjekt.Properties.NullText = "-"
        Me.BGridLookUpEditNadProjekt.Properties.PopupView = Me.GridView2
        Me.BGridLookUpEditNadProjekt.Size = New System.Drawing.Size(178, 20)
        Me.BGridLookUpEditNadProjekt.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditNadProjekt.TabIndex = 36
        Me.BGridLookUpEditNadProjekt.ToolTip = resources.GetString("BGridLookUpEditNadProjekt.ToolTip")
        Me.BGridLookUpEditNadProjekt.View = Nothing
        Me.BGridLookUpEditNadProjekt.VypniEditTlacitka = False
        Me.BGridLookUpEditNadProjekt.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditNadProjekt.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BLookUpKategoria
        '
        Me.BLookUpKategoria.DajLenPrezeranie = False
        Me.BLookUpKategoria.EditValueObject = Nothing
        Me.BLookUpKategoria.EnterIndex = 0
        Me.BLookUpKategoria.EnterMoveNextControl = True
        Me.BLookUpKategoria.EnterStop = False
        Me.BLookUpKategoria.HodnotaAutomatickyPamatat = False
        Me.BLookUpKategoria.Location = New System.Drawing.Point(99, 47)
        Me.BLookUpKategoria.Name = "BLookUpKategoria"
        Me.BLookUpKategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpKategoria.NoUpAndDown = True
        Me.BLookUpKategoria.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKategoria.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKategoria.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpKategoria.Properties.NullText = "-"
        Me.BLookUpKategoria.Size = New System.Drawing.Size(178, 20)
        Me.BLookUpKategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpKategoria.TabIndex = 11
        Me.BLookUpKategoria.VypniTriBodkyTlacitka = False
        '
        'BDateEditTerminDokoncenia
        '
        Me.BDateEditTerminDokoncenia.EditValue = Nothing
        Me.BDateEditTerminDokoncenia.EnterIndex = 0
        Me.BDateEditTerminDokoncenia.EnterMoveNextControl = True
        Me.BDateEditTerminDokoncenia.EnterStop = False
        Me.BDateEditTerminDokoncenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditTerminDokoncenia.Location = New System.Drawing.Point(99, 105)
        Me.BDateEditTerminDokoncenia.Name = "BDateEditTerminDokoncenia"
        Me.BDateEditTerminDokoncenia.NoUpAndDown = True
        Me.BDateEditTerminDokoncenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminDokoncenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditTerminDokoncenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTerminDokoncenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditTerminDokoncenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditTerminDokoncenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditTerminDokoncenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDokoncenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminDokoncenia.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDokoncenia.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditTerminDokoncenia.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminDokoncenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditTerminDokoncenia.Size = New System.Drawing.Size(99, 20)
        Me.BDateEditTerminDokoncenia.StyleController = Me.BLayoutControl1
        Me.BDateEditTerminDokoncenia.TabIndex = 15
        '
        'BLookUpZodpovedny
        '
        Me.BLookUpZodpovedny.DajLenPrezeranie = False
        Me.BLookUpZodpovedny.EditValueObject = Nothing
        Me.BLookUpZodpovedny.EnterIndex = 0
        Me.BLookUpZodpovedny.EnterMoveNextControl = True
        Me.BLookUpZodpovedny.EnterStop = False
        Me.BLookUpZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpZodpovedny.Location = New System.Drawing.Point(287, 105)
        Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
        Me.BLookUpZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpZodpovedny.NoUpAndDown = True
        Me.BLookUpZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpZodpovedny.Properties.NullText = "-"
        Me.BLookUpZodpovedny.Size = New System.Drawing.Size(102, 20)
        Me.BLookUpZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpZodpovedny.TabIndex = 14
        Me.BLookUpZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpStav
        '
        Me.BLookUpStav.DajLenPrezeranie = False
        Me.BLookUpStav.EditValueObject = Nothing
        Me.BLookUpStav.EnterIndex = 0
        Me.BLookUpStav.EnterMoveNextControl = True
        Me.BLookUpStav.EnterStop = False
        Me.BLookUpStav.HodnotaAutomatickyPamatat = False
        Me.BLookUpStav.Location = New System.Drawing.Point(99, 129)
        Me.BLookUpStav.Name = "BLookUpStav"
        Me.BLookUpStav.NoCriteriaAutoHodnota = False
        Me.BLookUpStav.NoUpAndDown = True
        Me.BLookUpStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpStav.Properties.NullText = "-"
        Me.BLookUpStav.Size = New System.Drawing.Size(99, 20)
        Me.BLookUpStav.StyleController = Me.BLayoutControl1
        Me.BLookUpStav.TabIndex = 16
        Me.BLookUpStav.VypniTriBodkyTlacitka = False
        '
        'ImageComboBoxEditPriorita
        '
        Me.ImageComboBoxEditPriorita.EnterIndex = 0
        Me.ImageComboBoxEditPriorita.EnterMoveNextControl = True
        Me.ImageComboBoxEditPriorita.EnterStop = False
        Me.ImageComboBoxEditPriorita.HodnotaAutomatickyPamatat = False
        Me.ImageComboBoxEditPriorita.Location = New System.Drawing.Point(99, 71)
        Me.ImageComboBoxEditPriorita.Name = "ImageComboBoxEditPriorita"
        Me.ImageComboBoxEditPriorita.NoUpAndDown = True
        Me.ImageComboBoxEditPriorita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ImageComboBoxEditPriorita.Size = New System.Drawing.Size(81, 20)
        Me.ImageComboBoxEditPriorita.StyleController = Me.BLayoutControl1
        Me.ImageComboBoxEditPriorita.TabIndex = 35
        '
        'BCalcEditPercenta
        '
        Me.BCalcEditPercenta.EnterIndex = 0
        Me.BCalcEditPercenta.EnterMoveNextControl = True
        Me.BCalcEditPercenta.EnterStop = False
        Me.BCalcEditPercenta.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPercenta.Location = New System.Drawing.Point(238, 71)
        Me.BCalcEditPercenta.MinimumSize = New System.Drawing.Size(30, 0)
        Me.BCalcEditPercenta.Name = "BCalcEditPercenta"
        Me.BCalcEditPercenta.NemenitDisabledColor = False
        Me.BCalcEditPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditPercenta.NezobrazovatNulu = False
        Me.BCalcEditPercenta.Properties.MaxLength = 2
        Me.BCalcEditPercenta.Properties.Precision = 0
        Me.BCalcEditPercenta.Size = New System.Drawing.Size(39, 20)
        Me.BCalcEditPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercenta.TabIndex = 21
        Me.BCalcEditPercenta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckDokonceny
        '
        Me.BCheckDokonceny.EnterIndex = 0
        Me.BCheckDokonceny.EnterMoveNextControl = True
        Me.BCheckDokonceny.EnterStop = False
        Me.BCheckDokonceny.HodnotaAutomatickyPamatat = False
        Me.BCheckDokonceny.Location = New System.Drawing.Point(212, 129)
        Me.BCheckDokonceny.Name = "BCheckDokonceny"
        Me.BCheckDokonceny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckDokonceny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckDokonceny.Properties.Caption = resources.GetString("BCheckDokonceny.Properties.Caption")
        Me.BCheckDokonceny.Size = New System.Drawing.Size(332, 20)
        Me.BCheckDokonceny.StyleController = Me.BLayoutControl1
        Me.BCheckDokonceny.TabIndex = 23
        '
        'BLookUpPodkategoria
        '
        Me.BLookUpPodkategoria.DajLenPrezeranie = False
        Me.BLookUpPodkategoria.EditValueObject = Nothing
        Me.BLookUpPodkategoria.EnterIndex = 0
        Me.BLookUpPodkategoria.EnterMoveNextControl = True
        Me.BLookUpPodkategoria.EnterStop = False
        Me.BLookUpPodkategoria.HodnotaAutomatickyPamatat = False
        Me.BLookUpPodkategoria.Location = New System.Drawing.Point(366, 47)
        Me.BLookUpPodkategoria.Name = "BLookUpPodkategoria"
        Me.BLookUpPodkategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpPodkategoria.NoUpAndDown = True
        Me.BLookUpPodkategoria.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpPodkategoria.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpPodkategoria.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpPodkategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpPodkategoria.Properties.NullText = "-"
        Me.BLookUpPodkategoria.Size = New System.Drawing.Size(178, 20)
        Me.BLookUpPodkategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpPodkategoria.TabIndex = 7
        Me.BLookUpPodkategoria.VypniTriBodkyTlacitka = True
        '
        'BDateEditDatumVytvorenia
        '
        Me.BDateEditDatumVytvorenia.EditValue = Nothing
        Me.BDateEditDatumVytvorenia.EnterIndex = 0
        Me.BDateEditDatumVytvorenia.EnterMoveNextControl = True
        Me.BDateEditDatumVytvorenia.EnterStop = False
        Me.BDateEditDatumVytvorenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVytvorenia.Location = New System.Drawing.Point(99, 81)
        Me.BDateEditDatumVytvorenia.Name = "BDateEditDatumVytvorenia"
        Me.BDateEditDatumVytvorenia.NoUpAndDown = True
        Me.BDateEditDatumVytvorenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVytvorenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumVytvorenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVytvorenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVytvorenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVytvorenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVytvorenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVytvorenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVytvorenia.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVytvorenia.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumVytvorenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVytvorenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVytvorenia.Size = New System.Drawing.Size(115, 20)
        Me.BDateEditDatumVytvorenia.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumVytvorenia.TabIndex = 12
        '
        'BLookUpVytvoril
        '
        Me.BLookUpVytvoril.DajLenPrezeranie = False
        Me.BLookUpVytvoril.EditValueObject = Nothing
        Me.BLookUpVytvoril.EnterIndex = 0
        Me.BLookUpVytvoril.EnterMoveNextControl = True
        Me.BLookUpVytvoril.EnterStop = False
        Me.BLookUpVytvoril.HodnotaAutomatickyPamatat = False
        Me.BLookUpVytvoril.Location = New System.Drawing.Point(303, 81)
        Me.BLookUpVytvoril.Name = "BLookUpVytvoril"
        Me.BLookUpVytvoril.NoCriteriaAutoHodnota = False
        Me.BLookUpVytvoril.NoUpAndDown = True
        Me.BLookUpVytvoril.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpVytvoril.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpVytvoril.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpVytvoril.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpVytvoril.Properties.NullText = "-"
        Me.BLookUpVytvoril.Size = New System.Drawing.Size(101, 20)
        Me.BLookUpVytvoril.StyleController = Me.BLayoutControl1
        Me.BLookUpVytvoril.TabIndex = 13
        Me.BLookUpVytvoril.VypniTriBodkyTlacitka = False
        '
        'BCalcEditVynosyPlan
        '
        Me.BCalcEditVynosyPlan.EnterIndex = 0
        Me.BCalcEditVynosyPlan.EnterMoveNextControl = True
        Me.BCalcEditVynosyPlan.EnterStop = False
        Me.BCalcEditVynosyPlan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVynosyPlan.Location = New System.Drawing.Point(99, 139)
        Me.BCalcEditVynosyPlan.Name = "BCalcEditVynosyPlan"
        Me.BCalcEditVynosyPlan.NemenitDisabledColor = False
        Me.BCalcEditVynosyPlan.NezobrazovatKalkulacku = True
        Me.BCalcEditVynosyPlan.NezobrazovatNulu = False
        Me.BCalcEditVynosyPlan.Size = New System.Drawing.Size(115, 20)
        Me.BCalcEditVynosyPlan.StyleController = Me.BLayoutControl1
        Me.BCalcEditVynosyPlan.TabIndex = 38
        Me.BCalcEditVynosyPlan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditOtvorene
        '
        Me.BDateEditOtvorene.EditValue = Nothing
        Me.BDateEditOtvorene.EnterIndex = 0
        Me.BDateEditOtvorene.EnterMoveNextControl = True
        Me.BDateEditOtvorene.EnterStop = False
        Me.BDateEditOtvorene.HodnotaAutomatickyPamatat = False
        Me.BDateEditOtvorene.Location = New System.Drawing.Point(99, 105)
        Me.BDateEditOtvorene.Name = "BDateEditOtvorene"
        Me.BDateEditOtvorene.NoUpAndDown = True
        Me.BDateEditOtvorene.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditOtvorene.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditOtvorene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditOtvorene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOtvorene.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditOtvorene.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOtvorene.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditOtvorene.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOtvorene.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditOtvorene.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditOtvorene.Properties.ShowWeekNumbers = True
        Me.BDateEditOtvorene.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOtvorene.Size = New System.Drawing.Size(115, 20)
        Me.BDateEditOtvorene.StyleController = Me.BLayoutControl1
        Me.BDateEditOtvorene.TabIndex = 65
        '
        'BCalcEditVynosy
        '
        Me.BCalcEditVynosy.EnterIndex = 0
        Me.BCalcEditVynosy.EnterMoveNextControl = True
        Me.BCalcEditVynosy.EnterStop = False
        Me.BCalcEditVynosy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVynosy.Location = New System.Drawing.Point(303, 139)
        Me.BCalcEditVynosy.Name = "BCalcEditVynosy"
        Me.BCalcEditVynosy.NemenitDisabledColor = False
        Me.BCalcEditVynosy.NezobrazovatKalkulacku = True
        Me.BCalcEditVynosy.NezobrazovatNulu = False
        Me.BCalcEditVynosy.Size = New System.Drawing.Size(101, 20)
        Me.BCalcEditVynosy.StyleController = Me.BLayoutControl1
        Me.BCalcEditVynosy.TabIndex = 38
        Me.BCalcEditVynosy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditUzavrete
        '
        Me.BDateEditUzavrete.EditValue = Nothing
        Me.BDateEditUzavrete.EnterIndex = 0
        Me.BDateEditUzavrete.EnterMoveNextControl = True
        Me.BDateEditUzavrete.EnterStop = False
        Me.BDateEditUzavrete.HodnotaAutomatickyPamatat = False
        Me.BDateEditUzavrete.Location = New System.Drawing.Point(303, 105)
        Me.BDateEditUzavrete.Name = "BDateEditUzavrete"
        Me.BDateEditUzavrete.NoUpAndDown = True
        Me.BDateEditUzavrete.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditUzavrete.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditUzavrete.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditUzavrete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditUzavrete.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditUzavrete.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditUzavrete.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditUzavrete.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditUzavrete.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditUzavrete.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditUzavrete.Properties.ShowWeekNumbers = True
        Me.BDateEditUzavrete.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditUzavrete.Size = New System.Drawing.Size(101, 20)
        Me.BDateEditUzavrete.StyleController = Me.BLayoutControl1
        Me.BDateEditUzavrete.TabIndex = 65
        '
        'BCheckedComboBoxDalsiZodp
        '
        Me.BCheckedComboBoxDalsiZodp.EnterMoveNextControl = True
        Me.BCheckedComboBoxDalsiZodp.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxDalsiZodp.Location = New System.Drawing.Point(303, 47)
        Me.BCheckedComboBoxDalsiZodp.Name = "BCheckedComboBoxDalsiZodp"
        Me.BCheckedComboBoxDalsiZodp.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxDalsiZodp.NoUpAndDown = False
        Me.BCheckedComboBoxDalsiZodp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxDalsiZodp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxDalsiZodp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxDalsiZodp.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxDalsiZodp.Size = New System.Drawing.Size(101, 20)
        Me.BCheckedComboBoxDalsiZodp.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxDalsiZodp.TabIndex = 185
        '
        'LayoutControlItemPopis2
        '
        Me.LayoutControlItemPopis2.Control = Me.BTextEditPopis2
        Me.LayoutControlItemPopis2.CustomizationFormText = "Popis2"
        Me.LayoutControlItemPopis2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemPopis2.Name = "LayoutControlItemPopis2"
        Me.LayoutControlItemPopis2.Size = New System.Drawing.Size(524, 24)
        Me.LayoutControlItemPopis2.Text = resources.GetString("LayoutControlItemPopis2.Text")
        Me.LayoutControlItemPopis2.TextSize = New System.Drawing.Size(65, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(568, 428)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BXtraTabControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 177)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(548, 231)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(548, 177)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPopis, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem18, Me.LayoutControlItemOrganizacia, Me.EmptySpaceItem1, Me.EmptySpaceItem7, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(524, 130)
        Me.LayoutControlGroup2.Text = resources.GetString("LayoutControlGroup2.Text")
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.LayoutControlItemPopis.CustomizationFormText = "Popis aktivity:"
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(524, 24)
        Me.LayoutControlItemPopis.Text = resources.GetString("LayoutControlItemPopis.Text")
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BDateEditTerminDokoncenia
        Me.LayoutControlItem11.CustomizationFormText = "Termín dokonč."
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(178, 24)
        Me.LayoutControlItem11.Text = resources.GetString("LayoutControlItem11.Text")
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpZodpovedny
        Me.LayoutControlItem10.CustomizationFormText = "Zodpovedný"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(188, 58)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem10.Text = resources.GetString("LayoutControlItem10.Text")
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpStav
        Me.LayoutControlItem12.CustomizationFormText = "Stav aktivity"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(178, 24)
        Me.LayoutControlItem12.Text = resources.GetString("LayoutControlItem12.Text")
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckDokonceny
        Me.LayoutControlItem18.CustomizationFormText = "Dokončený"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(188, 82)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(336, 24)
        Me.LayoutControlItem18.Text = resources.GetString("LayoutControlItem18.Text")
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItemOrganizacia
        '
        Me.LayoutControlItemOrganizacia.Control = Me.BGridLookUpEditOrganizacia
        Me.LayoutControlItemOrganizacia.CustomizationFormText = "Organizácia"
        Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(369, 24)
        Me.LayoutControlItemOrganizacia.Text = resources.GetString("LayoutControlItemOrganizacia.Text")
        Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(178, 58)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(524, 24)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(369, 58)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(155, 24)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(369, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(155, 24)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(524, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem3, Me.LayoutControlItem24, Me.LayoutControlItem14, Me.EmptySpaceItem5, Me.EmptySpaceItem9, Me.EmptySpaceItem11, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(524, 130)
        Me.LayoutControlGroup4.Text = resources.GetString("LayoutControlGroup4.Text")
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BGridLookUpEditNadProjekt
        Me.LayoutControlItem13.CustomizationFormText = "Nad.prípad"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem13.Text = resources.GetString("LayoutControlItem13.Text")
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpKategoria
        Me.LayoutControlItem3.CustomizationFormText = "Kategória"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpPodkategoria
        Me.LayoutControlItem4.CustomizationFormText = "Podkategória"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(267, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(257, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.ImageComboBoxEditPriorita
        Me.LayoutControlItem24.CustomizationFormText = "Pirorita 2"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(160, 24)
        Me.LayoutControlItem24.Text = resources.GetString("LayoutControlItem24.Text")
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditPercenta
        Me.LayoutControlItem14.CustomizationFormText = "Hotové %"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(160, 24)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(87, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(97, 24)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = resources.GetString("LayoutControlItem14.Text")
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(49, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(524, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(267, 24)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(257, 24)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(257, 58)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(267, 72)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BGridLookUpEditPrevadzka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(257, 24)
        Me.BLayoutControlItem1.Text = resources.GetString("BLayoutControlItem1.Text")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(63, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BGridLookUpEditZariadenie
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(257, 24)
        Me.BLayoutControlItem2.Text = resources.GetString("BLayoutControlItem2.Text")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem26, Me.LayoutControlItem46, Me.LayoutControlItem5, Me.EmptySpaceItem4, Me.EmptySpaceItem6, Me.EmptySpaceItem8, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem87, Me.EmptySpaceItem10, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.BLayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(524, 130)
        Me.LayoutControlGroup3.Text = resources.GetString("LayoutControlGroup3.Text")
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BDateEditDatumVytvorenia
        Me.LayoutControlItem8.CustomizationFormText = "Vytvorené"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem8.Text = resources.GetString("LayoutControlItem8.Text")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpVytvoril
        Me.LayoutControlItem9.CustomizationFormText = "Vytvoril"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(204, 34)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem9.Text = resources.GetString("LayoutControlItem9.Text")
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditVynosyPlan
        Me.LayoutControlItem26.CustomizationFormText = "Plánované tržby"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem26.Text = resources.GetString("LayoutControlItem26.Text")
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BDateEditOtvorene
        Me.LayoutControlItem46.CustomizationFormText = "Otvorené"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem46.Text = resources.GetString("LayoutControlItem46.Text")
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditVynosy
        Me.LayoutControlItem5.CustomizationFormText = "Skutočné tržby"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(204, 92)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem5.Text = resources.GetString("LayoutControlItem5.Text")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(194, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 116)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(384, 58)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(140, 58)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(524, 14)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditCislo
        Me.LayoutControlItem2.CustomizationFormText = "Číslo aktivity:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BDateEditUzavrete
        Me.LayoutControlItem6.CustomizationFormText = "Uzavreté"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(204, 58)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem6.Text = resources.GetString("LayoutControlItem6.Text")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.Control = Me.BCheckedComboBoxDalsiZodp
        Me.LayoutControlItem87.CustomizationFormText = "Ďalší zodp."
        Me.LayoutControlItem87.Location = New System.Drawing.Point(204, 0)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem87.Text = resources.GetString("LayoutControlItem87.Text")
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(194, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(204, 24)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(180, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 82)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(194, 10)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(204, 82)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(180, 10)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BCalcEditDobaSplatnosti
        '
        Me.BCalcEditDobaSplatnosti.EnterIndex = 0
        Me.BCalcEditDobaSplatnosti.EnterStop = False
        Me.BCalcEditDobaSplatnosti.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDobaSplatnosti.Location = New System.Drawing.Point(487, 47)
        Me.BCalcEditDobaSplatnosti.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDobaSplatnosti.Name = "BCalcEditDobaSplatnosti"
        Me.BCalcEditDobaSplatnosti.NemenitDisabledColor = False
        Me.BCalcEditDobaSplatnosti.NezobrazovatKalkulacku = True
        Me.BCalcEditDobaSplatnosti.NezobrazovatNulu = False
        Me.BCalcEditDobaSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDobaSplatnosti.Size = New System.Drawing.Size(57, 20)
        Me.BCalcEditDobaSplatnosti.StyleController = Me.BLayoutControl1
        Me.BCalcEditDobaSplatnosti.TabIndex = 188
        Me.BCalcEditDobaSplatnosti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditDobaSplatnosti
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(384, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(140, 58)
        Me.BLayoutControlItem3.Text = resources.GetString("BLayoutControlItem3.Text")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(74, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'EditPripadSchvalovanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(568, 496)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPripadSchvalovanie"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditNadProjekt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDokoncenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDokoncenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckDokonceny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpPodkategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVytvorenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVytvorenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVynosyPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOtvorene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOtvorene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVynosy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUzavrete.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUzavrete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxDalsiZodp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
