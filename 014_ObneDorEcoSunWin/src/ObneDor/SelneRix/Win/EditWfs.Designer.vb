Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
Partial Class EditWfs
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditWfs))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditLinqCenovaPonuka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonZamietnut = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdoslatNaOverenie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BImageComboBoxEditZoom = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonOtvoritObjekt = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditHistoriaSchvalovania = New ObneDor.Fw.Win.bMemoEdit()
        Me.RatingControl5 = New DevExpress.XtraEditors.RatingControl()
        Me.RatingControl4 = New DevExpress.XtraEditors.RatingControl()
        Me.RatingControl3 = New DevExpress.XtraEditors.RatingControl()
        Me.RatingControl1 = New DevExpress.XtraEditors.RatingControl()
        Me.RatingControl2 = New DevExpress.XtraEditors.RatingControl()
        Me.PdfViewer1 = New ObneDor.Fw.Win.uPanelPdf()
        Me.BDateEditUkoncene = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditPocKrokov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonZacatSchvalovanie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageDokumenty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKroky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumSplatnosti = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloDokladu = New ObneDor.Fw.Win.bTextEdit()
        Me.pBSearchLookUpEditDefinicia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqDodavatel = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqHS = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditTyp = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditSuma = New ObneDor.Fw.Win.bCalcEdit()
        Me.BButtonEditOtvorAktualKrok = New ObneDor.Fw.Win.bButtonEditOtvor()
        Me.BButtonEditOtvorPredoslyKrok = New ObneDor.Fw.Win.bButtonEditOtvor()
        Me.BImageComboBoxStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxPredbeznyStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySuma1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZacatSchvalovanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCisloDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySuma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDodavatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOtvorObjekt = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdoslatNaOverenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZamietnut = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciCenovaPonuka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BarButtonItemDiagram = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOtvoritZaznam = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditLinqCenovaPonuka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZoom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditHistoriaSchvalovania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RatingControl5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RatingControl4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RatingControl3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RatingControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RatingControl2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUkoncene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUkoncene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocKrokov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSplatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBSearchLookUpEditDefinicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqDodavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqSchvalujeOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditOtvorAktualKrok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditOtvorPredoslyKrok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxPredbeznyStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySuma1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZacatSchvalovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySuma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOtvorObjekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdoslatNaOverenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZamietnut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCenovaPonuka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemDiagram, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItemOtvoritZaznam})
        Me.BarManagerEdit.MaxItemId = 23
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDiagram), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOtvoritZaznam)})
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
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqCenovaPonuka)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZamietnut)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdoslatNaOverenie)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZoom)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOtvoritObjekt)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditHistoriaSchvalovania)
        Me.BLayoutControl1.Controls.Add(Me.RatingControl5)
        Me.BLayoutControl1.Controls.Add(Me.RatingControl4)
        Me.BLayoutControl1.Controls.Add(Me.RatingControl3)
        Me.BLayoutControl1.Controls.Add(Me.RatingControl1)
        Me.BLayoutControl1.Controls.Add(Me.RatingControl2)
        Me.BLayoutControl1.Controls.Add(Me.PdfViewer1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditUkoncene)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocKrokov)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZacatSchvalovanie)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumSplatnosti)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDokladu)
        Me.BLayoutControl1.Controls.Add(Me.pBSearchLookUpEditDefinicia)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqDodavatel)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqSchvalujeOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTyp)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSuma)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditOtvorAktualKrok)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditOtvorPredoslyKrok)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxStav)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxPredbeznyStav)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.laySuma1})
        Me.BLayoutControl1.LayoutVersion = "7"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(205, 509, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSearchLookUpEditLinqCenovaPonuka
        '
        Me.BSearchLookUpEditLinqCenovaPonuka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqCenovaPonuka.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqCenovaPonuka.DetailMember = Nothing
        Me.BSearchLookUpEditLinqCenovaPonuka.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqCenovaPonuka.EnterIndex = 0
        Me.BSearchLookUpEditLinqCenovaPonuka.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqCenovaPonuka.EnterStop = False
        Me.BSearchLookUpEditLinqCenovaPonuka.Funkcie = Nothing
        Me.BSearchLookUpEditLinqCenovaPonuka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqCenovaPonuka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqCenovaPonuka, "BSearchLookUpEditLinqCenovaPonuka")
        Me.BSearchLookUpEditLinqCenovaPonuka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqCenovaPonuka.Name = "BSearchLookUpEditLinqCenovaPonuka"
        Me.BSearchLookUpEditLinqCenovaPonuka.NoUpAndDown = True
        Me.BSearchLookUpEditLinqCenovaPonuka.OknoZVonka = False
        Me.BSearchLookUpEditLinqCenovaPonuka.ParentObject = Nothing
        Me.BSearchLookUpEditLinqCenovaPonuka.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqCenovaPonuka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqCenovaPonuka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqCenovaPonuka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqCenovaPonuka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqCenovaPonuka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqCenovaPonuka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqCenovaPonuka.Properties.NullText = resources.GetString("BSearchLookUpEditLinqCenovaPonuka.Properties.NullText")
        Me.BSearchLookUpEditLinqCenovaPonuka.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqCenovaPonuka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqCenovaPonuka.View = Nothing
        Me.BSearchLookUpEditLinqCenovaPonuka.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqCenovaPonuka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqCenovaPonuka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonZamietnut
        '
        Me.BSimpleButtonZamietnut.Appearance.Font = CType(resources.GetObject("BSimpleButtonZamietnut.Appearance.Font"), System.Drawing.Font)
        Me.BSimpleButtonZamietnut.Appearance.Options.UseFont = True
        Me.BSimpleButtonZamietnut.EnterIndex = 0
        Me.BSimpleButtonZamietnut.EnterMoveNextControl = False
        Me.BSimpleButtonZamietnut.EnterStop = False
        Me.BSimpleButtonZamietnut.ImageOptions.Image = My.Resources.Resources.document_delete2
        resources.ApplyResources(Me.BSimpleButtonZamietnut, "BSimpleButtonZamietnut")
        Me.BSimpleButtonZamietnut.Name = "BSimpleButtonZamietnut"
        Me.BSimpleButtonZamietnut.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZamietnut.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonOdoslatNaOverenie
        '
        Me.BSimpleButtonOdoslatNaOverenie.Appearance.Font = CType(resources.GetObject("BSimpleButtonOdoslatNaOverenie.Appearance.Font"), System.Drawing.Font)
        Me.BSimpleButtonOdoslatNaOverenie.Appearance.Options.UseFont = True
        Me.BSimpleButtonOdoslatNaOverenie.EnterIndex = 0
        Me.BSimpleButtonOdoslatNaOverenie.EnterMoveNextControl = False
        Me.BSimpleButtonOdoslatNaOverenie.EnterStop = False
        Me.BSimpleButtonOdoslatNaOverenie.ImageOptions.Image = My.Resources.Resources.forcetesting_16x16
        resources.ApplyResources(Me.BSimpleButtonOdoslatNaOverenie, "BSimpleButtonOdoslatNaOverenie")
        Me.BSimpleButtonOdoslatNaOverenie.Name = "BSimpleButtonOdoslatNaOverenie"
        Me.BSimpleButtonOdoslatNaOverenie.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdoslatNaOverenie.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZoom
        '
        Me.BImageComboBoxEditZoom.EnterIndex = 0
        Me.BImageComboBoxEditZoom.EnterStop = False
        Me.BImageComboBoxEditZoom.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxEditZoom, "BImageComboBoxEditZoom")
        Me.BImageComboBoxEditZoom.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditZoom.Name = "BImageComboBoxEditZoom"
        Me.BImageComboBoxEditZoom.NoUpAndDown = True
        Me.BImageComboBoxEditZoom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZoom.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZoom.Properties.ReadOnly = True
        Me.BImageComboBoxEditZoom.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonOtvoritObjekt
        '
        Me.BSimpleButtonOtvoritObjekt.EnterIndex = 0
        Me.BSimpleButtonOtvoritObjekt.EnterMoveNextControl = False
        Me.BSimpleButtonOtvoritObjekt.EnterStop = False
        Me.BSimpleButtonOtvoritObjekt.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
        resources.ApplyResources(Me.BSimpleButtonOtvoritObjekt, "BSimpleButtonOtvoritObjekt")
        Me.BSimpleButtonOtvoritObjekt.Name = "BSimpleButtonOtvoritObjekt"
        Me.BSimpleButtonOtvoritObjekt.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOtvoritObjekt.StyleController = Me.BLayoutControl1
        '
        'BMemoEditHistoriaSchvalovania
        '
        resources.ApplyResources(Me.BMemoEditHistoriaSchvalovania, "BMemoEditHistoriaSchvalovania")
        Me.BMemoEditHistoriaSchvalovania.MenuManager = Me.BarManagerEdit
        Me.BMemoEditHistoriaSchvalovania.Name = "BMemoEditHistoriaSchvalovania"
        Me.BMemoEditHistoriaSchvalovania.NoUpAndDown = False
        Me.BMemoEditHistoriaSchvalovania.StyleController = Me.BLayoutControl1
        '
        'RatingControl5
        '
        resources.ApplyResources(Me.RatingControl5, "RatingControl5")
        Me.RatingControl5.MenuManager = Me.BarManagerEdit
        Me.RatingControl5.Name = "RatingControl5"
        Me.RatingControl5.StyleController = Me.BLayoutControl1
        '
        'RatingControl4
        '
        resources.ApplyResources(Me.RatingControl4, "RatingControl4")
        Me.RatingControl4.MenuManager = Me.BarManagerEdit
        Me.RatingControl4.Name = "RatingControl4"
        Me.RatingControl4.StyleController = Me.BLayoutControl1
        '
        'RatingControl3
        '
        resources.ApplyResources(Me.RatingControl3, "RatingControl3")
        Me.RatingControl3.MenuManager = Me.BarManagerEdit
        Me.RatingControl3.Name = "RatingControl3"
        Me.RatingControl3.StyleController = Me.BLayoutControl1
        '
        'RatingControl1
        '
        resources.ApplyResources(Me.RatingControl1, "RatingControl1")
        Me.RatingControl1.MenuManager = Me.BarManagerEdit
        Me.RatingControl1.Name = "RatingControl1"
        Me.RatingControl1.StyleController = Me.BLayoutControl1
        '
        'RatingControl2
        '
        resources.ApplyResources(Me.RatingControl2, "RatingControl2")
        Me.RatingControl2.MenuManager = Me.BarManagerEdit
        Me.RatingControl2.Name = "RatingControl2"
        Me.RatingControl2.StyleController = Me.BLayoutControl1
        '
        'PdfViewer1
        '
        Me.PdfViewer1.jePrezeraciMod = False
        resources.ApplyResources(Me.PdfViewer1, "PdfViewer1")
        Me.PdfViewer1.Name = "PdfViewer1"
        Me.PdfViewer1.PanelGridPrilohy = Nothing
        '
        'BDateEditUkoncene
        '
        resources.ApplyResources(Me.BDateEditUkoncene, "BDateEditUkoncene")
        Me.BDateEditUkoncene.EnterIndex = 0
        Me.BDateEditUkoncene.EnterStop = False
        Me.BDateEditUkoncene.HodnotaAutomatickyPamatat = False
        Me.BDateEditUkoncene.MenuManager = Me.BarManagerEdit
        Me.BDateEditUkoncene.Name = "BDateEditUkoncene"
        Me.BDateEditUkoncene.NoUpAndDown = True
        Me.BDateEditUkoncene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditUkoncene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditUkoncene.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditUkoncene.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditUkoncene.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditUkoncene.Properties.ReadOnly = True
        Me.BDateEditUkoncene.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditUkoncene.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocKrokov
        '
        Me.BCalcEditPocKrokov.EnterIndex = 0
        Me.BCalcEditPocKrokov.EnterStop = False
        Me.BCalcEditPocKrokov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocKrokov, "BCalcEditPocKrokov")
        Me.BCalcEditPocKrokov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocKrokov.Name = "BCalcEditPocKrokov"
        Me.BCalcEditPocKrokov.NemenitDisabledColor = False
        Me.BCalcEditPocKrokov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocKrokov.NezobrazovatNulu = False
        Me.BCalcEditPocKrokov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocKrokov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocKrokov.Properties.ReadOnly = True
        Me.BCalcEditPocKrokov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocKrokov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonZacatSchvalovanie
        '
        Me.BSimpleButtonZacatSchvalovanie.Appearance.Font = CType(resources.GetObject("BSimpleButtonZacatSchvalovanie.Appearance.Font"), System.Drawing.Font)
        Me.BSimpleButtonZacatSchvalovanie.Appearance.Options.UseFont = True
        Me.BSimpleButtonZacatSchvalovanie.EnterIndex = 0
        Me.BSimpleButtonZacatSchvalovanie.EnterMoveNextControl = False
        Me.BSimpleButtonZacatSchvalovanie.EnterStop = False
        Me.BSimpleButtonZacatSchvalovanie.ImageOptions.Image = My.Resources.Resources.document_check
        resources.ApplyResources(Me.BSimpleButtonZacatSchvalovanie, "BSimpleButtonZacatSchvalovanie")
        Me.BSimpleButtonZacatSchvalovanie.Name = "BSimpleButtonZacatSchvalovanie"
        Me.BSimpleButtonZacatSchvalovanie.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZacatSchvalovanie.StyleController = Me.BLayoutControl1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageDokumenty
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageKroky, Me.BXtraTabPageDokumenty})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageDokumenty
        '
        Me.BXtraTabPageDokumenty.Name = "BXtraTabPageDokumenty"
        Me.BXtraTabPageDokumenty.PageVisibleByUser = True
        Me.BXtraTabPageDokumenty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageDokumenty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageDokumenty, "BXtraTabPageDokumenty")
        Me.BXtraTabPageDokumenty.Visibility = True
        '
        'BXtraTabPageKroky
        '
        Me.BXtraTabPageKroky.Name = "BXtraTabPageKroky"
        Me.BXtraTabPageKroky.PageVisibleByUser = True
        Me.BXtraTabPageKroky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKroky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageKroky, "BXtraTabPageKroky")
        Me.BXtraTabPageKroky.Visibility = True
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumSplatnosti
        '
        resources.ApplyResources(Me.BDateEditDatumSplatnosti, "BDateEditDatumSplatnosti")
        Me.BDateEditDatumSplatnosti.EnterIndex = 0
        Me.BDateEditDatumSplatnosti.EnterStop = False
        Me.BDateEditDatumSplatnosti.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumSplatnosti.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumSplatnosti.Name = "BDateEditDatumSplatnosti"
        Me.BDateEditDatumSplatnosti.NoUpAndDown = True
        Me.BDateEditDatumSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSplatnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSplatnosti.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumSplatnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumSplatnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumSplatnosti.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloDokladu
        '
        Me.BTextEditCisloDokladu.EnterIndex = 0
        Me.BTextEditCisloDokladu.EnterMoveNextControl = True
        Me.BTextEditCisloDokladu.EnterStop = False
        Me.BTextEditCisloDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloDokladu, "BTextEditCisloDokladu")
        Me.BTextEditCisloDokladu.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloDokladu.Name = "BTextEditCisloDokladu"
        Me.BTextEditCisloDokladu.NoUpAndDown = True
        Me.BTextEditCisloDokladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloDokladu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDokladu.StyleController = Me.BLayoutControl1
        '
        'pBSearchLookUpEditDefinicia
        '
        Me.pBSearchLookUpEditDefinicia.CriteriaIgnorovat = False
        Me.pBSearchLookUpEditDefinicia.DajLenPrezeranie = False
        Me.pBSearchLookUpEditDefinicia.DetailMember = Nothing
        Me.pBSearchLookUpEditDefinicia.EditValueObject = Nothing
        Me.pBSearchLookUpEditDefinicia.EnterIndex = 10
        Me.pBSearchLookUpEditDefinicia.EnterMoveNextControl = True
        Me.pBSearchLookUpEditDefinicia.EnterStop = True
        Me.pBSearchLookUpEditDefinicia.Funkcie = Nothing
        Me.pBSearchLookUpEditDefinicia.HodnotaAutomatickyPamatat = False
        Me.pBSearchLookUpEditDefinicia.LinqIFSource = Nothing
        resources.ApplyResources(Me.pBSearchLookUpEditDefinicia, "pBSearchLookUpEditDefinicia")
        Me.pBSearchLookUpEditDefinicia.Name = "pBSearchLookUpEditDefinicia"
        Me.pBSearchLookUpEditDefinicia.NoUpAndDown = True
        Me.pBSearchLookUpEditDefinicia.OknoZVonka = False
        Me.pBSearchLookUpEditDefinicia.ParentObject = Nothing
        Me.pBSearchLookUpEditDefinicia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pBSearchLookUpEditDefinicia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pBSearchLookUpEditDefinicia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pBSearchLookUpEditDefinicia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.pBSearchLookUpEditDefinicia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("pBSearchLookUpEditDefinicia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.pBSearchLookUpEditDefinicia.Properties.NullText = resources.GetString("pBSearchLookUpEditDefinicia.Properties.NullText")
        Me.pBSearchLookUpEditDefinicia.Properties.PopupView = Me.GridView1
        Me.pBSearchLookUpEditDefinicia.StyleController = Me.BLayoutControl1
        Me.pBSearchLookUpEditDefinicia.View = Nothing
        Me.pBSearchLookUpEditDefinicia.VypniEditTlacitka = True
        Me.pBSearchLookUpEditDefinicia.VypniTriBodkyTlacitka = True
        Me.pBSearchLookUpEditDefinicia.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqDodavatel
        '
        Me.BSearchLookUpEditLinqDodavatel.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqDodavatel.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqDodavatel.DetailMember = Nothing
        Me.BSearchLookUpEditLinqDodavatel.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqDodavatel.EnterIndex = 10
        Me.BSearchLookUpEditLinqDodavatel.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqDodavatel.EnterStop = True
        Me.BSearchLookUpEditLinqDodavatel.Funkcie = Nothing
        Me.BSearchLookUpEditLinqDodavatel.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqDodavatel.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqDodavatel, "BSearchLookUpEditLinqDodavatel")
        Me.BSearchLookUpEditLinqDodavatel.Name = "BSearchLookUpEditLinqDodavatel"
        Me.BSearchLookUpEditLinqDodavatel.NoUpAndDown = True
        Me.BSearchLookUpEditLinqDodavatel.OknoZVonka = False
        Me.BSearchLookUpEditLinqDodavatel.ParentObject = Nothing
        Me.BSearchLookUpEditLinqDodavatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqDodavatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqDodavatel.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqDodavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqDodavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqDodavatel.Properties.NullText = resources.GetString("BSearchLookUpEditLinqDodavatel.Properties.NullText")
        Me.BSearchLookUpEditLinqDodavatel.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditLinqDodavatel.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqDodavatel.View = Nothing
        Me.BSearchLookUpEditLinqDodavatel.VypniEditTlacitka = True
        Me.BSearchLookUpEditLinqDodavatel.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditLinqDodavatel.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqSchvalujeOrganizacia
        '
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.EnterIndex = 10
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.EnterStop = True
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqSchvalujeOrganizacia, "BSearchLookUpEditLinqSchvalujeOrganizacia")
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.Name = "BSearchLookUpEditLinqSchvalujeOrganizacia"
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqSchvalujeOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditLinqSchvalujeOrganizacia.Properties.NullText")
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.Properties.PopupView = Me.GridView3
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.View = Nothing
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.VypniEditTlacitka = True
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditLinqSchvalujeOrganizacia.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqHS
        '
        Me.BSearchLookUpEditLinqHS.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqHS.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqHS.DetailMember = Nothing
        Me.BSearchLookUpEditLinqHS.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqHS.EnterIndex = 10
        Me.BSearchLookUpEditLinqHS.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqHS.EnterStop = True
        Me.BSearchLookUpEditLinqHS.Funkcie = Nothing
        Me.BSearchLookUpEditLinqHS.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqHS.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqHS, "BSearchLookUpEditLinqHS")
        Me.BSearchLookUpEditLinqHS.Name = "BSearchLookUpEditLinqHS"
        Me.BSearchLookUpEditLinqHS.NoUpAndDown = True
        Me.BSearchLookUpEditLinqHS.OknoZVonka = False
        Me.BSearchLookUpEditLinqHS.ParentObject = Nothing
        Me.BSearchLookUpEditLinqHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqHS.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqHS.Properties.NullText = resources.GetString("BSearchLookUpEditLinqHS.Properties.NullText")
        Me.BSearchLookUpEditLinqHS.Properties.PopupView = Me.GridView4
        Me.BSearchLookUpEditLinqHS.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqHS.View = Nothing
        Me.BSearchLookUpEditLinqHS.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqHS.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqHS.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditTyp
        '
        Me.BLookUpEditTyp.DajLenPrezeranie = False
        Me.BLookUpEditTyp.DetailMember = Nothing
        Me.BLookUpEditTyp.EditValueObject = Nothing
        Me.BLookUpEditTyp.EnterIndex = 0
        Me.BLookUpEditTyp.EnterStop = False
        Me.BLookUpEditTyp.Funkcie = Nothing
        Me.BLookUpEditTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTyp, "BLookUpEditTyp")
        Me.BLookUpEditTyp.Name = "BLookUpEditTyp"
        Me.BLookUpEditTyp.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTyp.NoUpAndDown = True
        Me.BLookUpEditTyp.ParentObject = Nothing
        Me.BLookUpEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTyp.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTyp.VypniEditTlacitka = False
        Me.BLookUpEditTyp.VypniGridTlacitko = False
        Me.BLookUpEditTyp.VypniNovy = False
        Me.BLookUpEditTyp.VypniTriBodkyTlacitka = False
        '
        'BCalcEditSuma
        '
        Me.BCalcEditSuma.EnterIndex = 0
        Me.BCalcEditSuma.EnterStop = False
        Me.BCalcEditSuma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSuma, "BCalcEditSuma")
        Me.BCalcEditSuma.Name = "BCalcEditSuma"
        Me.BCalcEditSuma.NemenitDisabledColor = False
        Me.BCalcEditSuma.NezobrazovatKalkulacku = True
        Me.BCalcEditSuma.NezobrazovatNulu = False
        Me.BCalcEditSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSuma.StyleController = Me.BLayoutControl1
        Me.BCalcEditSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BButtonEditOtvorAktualKrok
        '
        Me.BButtonEditOtvorAktualKrok.EnterIndex = 20
        Me.BButtonEditOtvorAktualKrok.EnterMoveNextControl = True
        Me.BButtonEditOtvorAktualKrok.EnterStop = True
        Me.BButtonEditOtvorAktualKrok.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BButtonEditOtvorAktualKrok, "BButtonEditOtvorAktualKrok")
        Me.BButtonEditOtvorAktualKrok.Name = "BButtonEditOtvorAktualKrok"
        Me.BButtonEditOtvorAktualKrok.NoUpAndDown = True
        Me.BButtonEditOtvorAktualKrok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BButtonEditOtvorAktualKrok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BButtonEditOtvorAktualKrok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditOtvorAktualKrok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditOtvorAktualKrok.Properties.ReadOnly = True
        Me.BButtonEditOtvorAktualKrok.StyleController = Me.BLayoutControl1
        '
        'BButtonEditOtvorPredoslyKrok
        '
        Me.BButtonEditOtvorPredoslyKrok.EnterIndex = 20
        Me.BButtonEditOtvorPredoslyKrok.EnterMoveNextControl = True
        Me.BButtonEditOtvorPredoslyKrok.EnterStop = True
        Me.BButtonEditOtvorPredoslyKrok.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BButtonEditOtvorPredoslyKrok, "BButtonEditOtvorPredoslyKrok")
        Me.BButtonEditOtvorPredoslyKrok.Name = "BButtonEditOtvorPredoslyKrok"
        Me.BButtonEditOtvorPredoslyKrok.NoUpAndDown = True
        Me.BButtonEditOtvorPredoslyKrok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BButtonEditOtvorPredoslyKrok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BButtonEditOtvorPredoslyKrok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditOtvorPredoslyKrok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditOtvorPredoslyKrok.Properties.ReadOnly = True
        Me.BButtonEditOtvorPredoslyKrok.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxStav
        '
        Me.BImageComboBoxStav.EnterIndex = 0
        Me.BImageComboBoxStav.EnterStop = False
        Me.BImageComboBoxStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxStav, "BImageComboBoxStav")
        Me.BImageComboBoxStav.Name = "BImageComboBoxStav"
        Me.BImageComboBoxStav.NoUpAndDown = True
        Me.BImageComboBoxStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxStav.Properties.ReadOnly = True
        Me.BImageComboBoxStav.StyleController = Me.BLayoutControl1
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxPredbeznyStav
        '
        Me.BImageComboBoxPredbeznyStav.EnterIndex = 0
        Me.BImageComboBoxPredbeznyStav.EnterStop = False
        Me.BImageComboBoxPredbeznyStav.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxPredbeznyStav, "BImageComboBoxPredbeznyStav")
        Me.BImageComboBoxPredbeznyStav.Name = "BImageComboBoxPredbeznyStav"
        Me.BImageComboBoxPredbeznyStav.NoUpAndDown = True
        Me.BImageComboBoxPredbeznyStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxPredbeznyStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxPredbeznyStav.Properties.ReadOnly = True
        Me.BImageComboBoxPredbeznyStav.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem4
        '
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(234, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'laySuma1
        '
        Me.laySuma1.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.laySuma1, "laySuma1")
        Me.laySuma1.Location = New System.Drawing.Point(149, 96)
        Me.laySuma1.Name = "laySuma1"
        Me.laySuma1.Size = New System.Drawing.Size(124, 24)
        Me.laySuma1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem21, Me.SplitterItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1000, 488)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(357, 468)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem6, Me.LayoutControlItemZacatSchvalovanie, Me.EmptySpaceItem1, Me.layCisloDokladu, Me.layDatum, Me.laySuma, Me.LayoutControlItem11, Me.LayoutControlItemDodavatel, Me.TabbedControlGroup2, Me.EmptySpaceItem3, Me.LayoutControlItem9, Me.LayoutControlItem2, Me.LayoutControlItemOtvorObjekt, Me.BLayoutControlItemOdoslatNaOverenie, Me.BLayoutControlItemZamietnut, Me.lciCenovaPonuka})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(333, 421)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSearchLookUpEditLinqSchvalujeOrganizacia
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(157, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.pBSearchLookUpEditDefinicia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 146)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(333, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItemZacatSchvalovanie
        '
        Me.LayoutControlItemZacatSchvalovanie.Control = Me.BSimpleButtonZacatSchvalovanie
        Me.LayoutControlItemZacatSchvalovanie.Location = New System.Drawing.Point(0, 220)
        Me.LayoutControlItemZacatSchvalovanie.Name = "LayoutControlItemZacatSchvalovanie"
        Me.LayoutControlItemZacatSchvalovanie.Size = New System.Drawing.Size(201, 26)
        Me.LayoutControlItemZacatSchvalovanie.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(157, 48)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layCisloDokladu
        '
        Me.layCisloDokladu.Control = Me.BTextEditCisloDokladu
        resources.ApplyResources(Me.layCisloDokladu, "layCisloDokladu")
        Me.layCisloDokladu.Location = New System.Drawing.Point(0, 48)
        Me.layCisloDokladu.Name = "layCisloDokladu"
        Me.layCisloDokladu.Size = New System.Drawing.Size(157, 24)
        Me.layCisloDokladu.TextSize = New System.Drawing.Size(75, 13)
        '
        'layDatum
        '
        Me.layDatum.Control = Me.BDateEditDatum
        Me.layDatum.Location = New System.Drawing.Point(167, 48)
        Me.layDatum.Name = "layDatum"
        Me.layDatum.Size = New System.Drawing.Size(166, 24)
        resources.ApplyResources(Me.layDatum, "layDatum")
        Me.layDatum.TextSize = New System.Drawing.Size(75, 13)
        '
        'laySuma
        '
        Me.laySuma.Control = Me.BCalcEditSuma
        resources.ApplyResources(Me.laySuma, "laySuma")
        Me.laySuma.Location = New System.Drawing.Point(0, 72)
        Me.laySuma.Name = "laySuma"
        Me.laySuma.Size = New System.Drawing.Size(157, 24)
        Me.laySuma.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BDateEditDatumSplatnosti
        Me.LayoutControlItem11.Location = New System.Drawing.Point(167, 72)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(166, 24)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItemDodavatel
        '
        Me.LayoutControlItemDodavatel.Control = Me.BSearchLookUpEditLinqDodavatel
        resources.ApplyResources(Me.LayoutControlItemDodavatel, "LayoutControlItemDodavatel")
        Me.LayoutControlItemDodavatel.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemDodavatel.Name = "LayoutControlItemDodavatel"
        Me.LayoutControlItemDodavatel.Size = New System.Drawing.Size(333, 24)
        Me.LayoutControlItemDodavatel.TextSize = New System.Drawing.Size(75, 13)
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 256)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(333, 165)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup4, Me.LayoutControlGroup6})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceTabPage.Header.FontStyleDelta = CType(resources.GetObject("LayoutControlGroup5.AppearanceTabPage.Header.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlGroup5.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem20, Me.EmptySpaceItem6, Me.EmptySpaceItem9})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(309, 118)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BImageComboBoxStav
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(139, 24)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BDateEditUkoncene
        Me.LayoutControlItem20.Location = New System.Drawing.Point(149, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(160, 24)
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(19, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(139, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(309, 94)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.ExpandButtonVisible = True
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem10, Me.LayoutControlItem26, Me.LayoutControlItem25, Me.LayoutControlItem24, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.EmptySpaceItem5})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(309, 118)
        Me.LayoutControlGroup4.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(194, 0)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(115, 100)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.RatingControl5
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(194, 20)
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem26.TextToControlDistance = 5
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.RatingControl4
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(194, 20)
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.RatingControl3
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(194, 20)
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem24.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.RatingControl2
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(194, 20)
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.RatingControl1
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(194, 20)
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 100)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(309, 18)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem11, Me.LayoutControlItem19})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(309, 118)
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 76)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(309, 42)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BMemoEditHistoriaSchvalovania
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(309, 76)
        Me.LayoutControlItem19.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 246)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(333, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditTyp
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(333, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(333, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItemOtvorObjekt
        '
        Me.LayoutControlItemOtvorObjekt.Control = Me.BSimpleButtonOtvoritObjekt
        Me.LayoutControlItemOtvorObjekt.FillControlToClientArea = False
        Me.LayoutControlItemOtvorObjekt.Location = New System.Drawing.Point(157, 120)
        Me.LayoutControlItemOtvorObjekt.Name = "LayoutControlItemOtvorObjekt"
        Me.LayoutControlItemOtvorObjekt.Size = New System.Drawing.Size(176, 26)
        Me.LayoutControlItemOtvorObjekt.TextVisible = False
        '
        'BLayoutControlItemOdoslatNaOverenie
        '
        Me.BLayoutControlItemOdoslatNaOverenie.Control = Me.BSimpleButtonOdoslatNaOverenie
        Me.BLayoutControlItemOdoslatNaOverenie.Location = New System.Drawing.Point(0, 194)
        Me.BLayoutControlItemOdoslatNaOverenie.Name = "BLayoutControlItemOdoslatNaOverenie"
        Me.BLayoutControlItemOdoslatNaOverenie.Size = New System.Drawing.Size(333, 26)
        Me.BLayoutControlItemOdoslatNaOverenie.TextVisible = False
        '
        'BLayoutControlItemZamietnut
        '
        Me.BLayoutControlItemZamietnut.Control = Me.BSimpleButtonZamietnut
        Me.BLayoutControlItemZamietnut.Location = New System.Drawing.Point(201, 220)
        Me.BLayoutControlItemZamietnut.Name = "BLayoutControlItemZamietnut"
        Me.BLayoutControlItemZamietnut.Size = New System.Drawing.Size(132, 26)
        Me.BLayoutControlItemZamietnut.TextVisible = False
        '
        'lciCenovaPonuka
        '
        Me.lciCenovaPonuka.Control = Me.BSearchLookUpEditLinqCenovaPonuka
        Me.lciCenovaPonuka.Location = New System.Drawing.Point(0, 170)
        Me.lciCenovaPonuka.Name = "lciCenovaPonuka"
        Me.lciCenovaPonuka.Size = New System.Drawing.Size(333, 24)
        resources.ApplyResources(Me.lciCenovaPonuka, "lciCenovaPonuka")
        Me.lciCenovaPonuka.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem14, Me.LayoutControlItem18, Me.LayoutControlItem16, Me.LayoutControlItem5, Me.LayoutControlItem13, Me.EmptySpaceItem8, Me.BLayoutControlItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(333, 421)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BButtonEditOtvorAktualKrok
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(333, 24)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BButtonEditOtvorPredoslyKrok
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(333, 24)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditPocKrokov
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(164, 24)
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BImageComboBoxPredbeznyStav
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(333, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSearchLookUpEditLinqHS
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(164, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BXtraTabControl1
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(333, 291)
        Me.LayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(333, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditZoom
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(164, 72)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(169, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(164, 96)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(169, 24)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.PdfViewer1
        Me.LayoutControlItem21.Location = New System.Drawing.Point(367, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(613, 468)
        Me.LayoutControlItem21.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.Location = New System.Drawing.Point(357, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(10, 468)
        '
        'BarButtonItemDiagram
        '
        resources.ApplyResources(Me.BarButtonItemDiagram, "BarButtonItemDiagram")
        Me.BarButtonItemDiagram.Id = 19
        Me.BarButtonItemDiagram.ImageOptions.Image = My.Resources.Resources.documentmap_16x16
        Me.BarButtonItemDiagram.Name = "BarButtonItemDiagram"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 20
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 21
        Me.BarButtonItem2.ImageOptions.Image = My.Resources.Resources.forcetesting_16x16
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItemOtvoritZaznam
        '
        resources.ApplyResources(Me.BarButtonItemOtvoritZaznam, "BarButtonItemOtvoritZaznam")
        Me.BarButtonItemOtvoritZaznam.Id = 22
        Me.BarButtonItemOtvoritZaznam.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
        Me.BarButtonItemOtvoritZaznam.Name = "BarButtonItemOtvoritZaznam"
        '
        'EditWfs
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditWfs.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditWfs"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditLinqCenovaPonuka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZoom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditHistoriaSchvalovania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUkoncene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUkoncene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocKrokov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBSearchLookUpEditDefinicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqDodavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqSchvalujeOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditOtvorAktualKrok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditOtvorPredoslyKrok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxPredbeznyStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySuma1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZacatSchvalovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySuma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOtvorObjekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdoslatNaOverenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZamietnut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCenovaPonuka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
