Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOoppPracovnyProstriedok
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOoppPracovnyProstriedok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSpinEditPocet = New ObneDor.Fw.Win.bSpinEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVydaje = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BSpinEditInterval = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumPridelenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditOOPP = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatumNaroku = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoPracovnik = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXpcKarta = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciSkupinovaKarta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemPocet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSpinEditPocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BSpinEditInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPridelenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPridelenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOOPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNaroku.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNaroku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPracovnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSkupinovaKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPocet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocet)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditInterval)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPridelenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditOOPP)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumNaroku)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPracovnik)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKarta)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(968, 180, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSpinEditPocet
        '
        resources.ApplyResources(Me.BSpinEditPocet, "BSpinEditPocet")
        Me.BSpinEditPocet.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPocet.Name = "BSpinEditPocet"
        Me.BSpinEditPocet.NoUpAndDown = True
        Me.BSpinEditPocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPocet.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.BSpinEditPocet.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditPocet.StyleController = Me.BLayoutControl1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPrilohy
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPrilohy, Me.tabVydaje})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
        '
        'tabVydaje
        '
        Me.tabVydaje.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.tabVydaje.Name = "tabVydaje"
        Me.tabVydaje.PageVisibleByUser = True
        Me.tabVydaje.PageVisibleOnFirstStart = True
        Me.tabVydaje.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVydaje, "tabVydaje")
        Me.tabVydaje.Visibility = True
        '
        'BSpinEditInterval
        '
        resources.ApplyResources(Me.BSpinEditInterval, "BSpinEditInterval")
        Me.BSpinEditInterval.MenuManager = Me.BarManagerEdit
        Me.BSpinEditInterval.Name = "BSpinEditInterval"
        Me.BSpinEditInterval.NoUpAndDown = True
        Me.BSpinEditInterval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditInterval.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditInterval.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = CType(0, Byte)
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumPridelenia
        '
        resources.ApplyResources(Me.BDateEditDatumPridelenia, "BDateEditDatumPridelenia")
        Me.BDateEditDatumPridelenia.EnterIndex = CType(0, Byte)
        Me.BDateEditDatumPridelenia.EnterMoveNextControl = True
        Me.BDateEditDatumPridelenia.EnterStop = False
        Me.BDateEditDatumPridelenia.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumPridelenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPridelenia.Name = "BDateEditDatumPridelenia"
        Me.BDateEditDatumPridelenia.NoUpAndDown = True
        Me.BDateEditDatumPridelenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumPridelenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumPridelenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumPridelenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPridelenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPridelenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPridelenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPridelenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPridelenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumPridelenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumPridelenia.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDatumPridelenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumPridelenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumPridelenia.Properties.Mask.EditMask")
        Me.BDateEditDatumPridelenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumPridelenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumPridelenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumPridelenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPridelenia.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditOOPP
        '
        Me.BLookUpEditOOPP.DajLenPrezeranie = False
        Me.BLookUpEditOOPP.DetailMember = Nothing
        Me.BLookUpEditOOPP.EditValueObject = Nothing
        Me.BLookUpEditOOPP.EnterIndex = CType(0, Byte)
        Me.BLookUpEditOOPP.EnterMoveNextControl = True
        Me.BLookUpEditOOPP.EnterStop = False
        Me.BLookUpEditOOPP.Funkcie = Nothing
        Me.BLookUpEditOOPP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditOOPP, "BLookUpEditOOPP")
        Me.BLookUpEditOOPP.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditOOPP.Name = "BLookUpEditOOPP"
        Me.BLookUpEditOOPP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditOOPP.NoUpAndDown = True
        Me.BLookUpEditOOPP.ParentObject = Nothing
        Me.BLookUpEditOOPP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditOOPP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditOOPP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditOOPP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditOOPP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditOOPP.Properties.NullText = resources.GetString("BLookUpEditOOPP.Properties.NullText")
        Me.BLookUpEditOOPP.StyleController = Me.BLayoutControl1
        Me.BLookUpEditOOPP.VypniEditTlacitka = False
        Me.BLookUpEditOOPP.VypniGridTlacitko = False
        Me.BLookUpEditOOPP.VypniNovy = True
        Me.BLookUpEditOOPP.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatumNaroku
        '
        resources.ApplyResources(Me.BDateEditDatumNaroku, "BDateEditDatumNaroku")
        Me.BDateEditDatumNaroku.EnterIndex = CType(0, Byte)
        Me.BDateEditDatumNaroku.EnterMoveNextControl = True
        Me.BDateEditDatumNaroku.EnterStop = False
        Me.BDateEditDatumNaroku.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumNaroku.Name = "BDateEditDatumNaroku"
        Me.BDateEditDatumNaroku.NoUpAndDown = True
        Me.BDateEditDatumNaroku.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumNaroku.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumNaroku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumNaroku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNaroku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNaroku.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNaroku.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNaroku.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNaroku.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumNaroku.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumNaroku.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDatumNaroku.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumNaroku.Properties.Mask.EditMask = resources.GetString("BDateEditDatumNaroku.Properties.Mask.EditMask")
        Me.BDateEditDatumNaroku.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumNaroku.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumNaroku.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumNaroku.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNaroku.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoPracovnik
        '
        Me.BLookUpEditXnoPracovnik.DajLenPrezeranie = False
        Me.BLookUpEditXnoPracovnik.DetailMember = Nothing
        Me.BLookUpEditXnoPracovnik.EditValueObject = Nothing
        Me.BLookUpEditXnoPracovnik.EnterIndex = CType(0, Byte)
        Me.BLookUpEditXnoPracovnik.EnterMoveNextControl = True
        Me.BLookUpEditXnoPracovnik.EnterStop = False
        Me.BLookUpEditXnoPracovnik.Funkcie = Nothing
        Me.BLookUpEditXnoPracovnik.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoPracovnik, "BLookUpEditXnoPracovnik")
        Me.BLookUpEditXnoPracovnik.Name = "BLookUpEditXnoPracovnik"
        Me.BLookUpEditXnoPracovnik.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPracovnik.NoUpAndDown = True
        Me.BLookUpEditXnoPracovnik.ParentObject = Nothing
        Me.BLookUpEditXnoPracovnik.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPracovnik.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPracovnik.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPracovnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPracovnik.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPracovnik.Properties.NullText = resources.GetString("BLookUpEditXnoPracovnik.Properties.NullText")
        Me.BLookUpEditXnoPracovnik.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPracovnik.VypniEditTlacitka = False
        Me.BLookUpEditXnoPracovnik.VypniGridTlacitko = False
        Me.BLookUpEditXnoPracovnik.VypniNovy = False
        Me.BLookUpEditXnoPracovnik.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcKarta
        '
        Me.BLookUpEditXpcKarta.DajLenPrezeranie = False
        Me.BLookUpEditXpcKarta.DetailMember = Nothing
        Me.BLookUpEditXpcKarta.EditValueObject = Nothing
        Me.BLookUpEditXpcKarta.EnterIndex = CType(0, Byte)
        Me.BLookUpEditXpcKarta.EnterStop = False
        Me.BLookUpEditXpcKarta.Funkcie = Nothing
        Me.BLookUpEditXpcKarta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKarta, "BLookUpEditXpcKarta")
        Me.BLookUpEditXpcKarta.Name = "BLookUpEditXpcKarta"
        Me.BLookUpEditXpcKarta.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKarta.NoUpAndDown = True
        Me.BLookUpEditXpcKarta.ParentObject = Nothing
        Me.BLookUpEditXpcKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKarta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKarta.Properties.NullText = resources.GetString("BLookUpEditXpcKarta.Properties.NullText")
        Me.BLookUpEditXpcKarta.Properties.NullValuePrompt = resources.GetString("BLookUpEditXpcKarta.Properties.NullValuePrompt")
        Me.BLookUpEditXpcKarta.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKarta.VypniEditTlacitka = False
        Me.BLookUpEditXpcKarta.VypniGridTlacitko = False
        Me.BLookUpEditXpcKarta.VypniNovy = False
        Me.BLookUpEditXpcKarta.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.BLayoutControlItem1, Me.BLayoutControlItemPoznamka, Me.EmptySpaceItem3, Me.BLayoutControlItem2, Me.EmptySpaceItem1, Me.lciSkupinovaKarta, Me.BLayoutControlItemPocet, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(534, 337)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(219, 96)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(295, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditDatumPridelenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatumNaroku
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditOOPP
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(514, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoPracovnik
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(514, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSpinEditInterval
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(219, 72)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(97, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(38, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(209, 72)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPoznamka
        '
        Me.BLayoutControlItemPoznamka.Control = Me.BTextEditPoznamka
        Me.BLayoutControlItemPoznamka.Location = New System.Drawing.Point(316, 72)
        Me.BLayoutControlItemPoznamka.Name = "BLayoutControlItemPoznamka"
        Me.BLayoutControlItemPoznamka.Size = New System.Drawing.Size(198, 24)
        resources.ApplyResources(Me.BLayoutControlItemPoznamka, "BLayoutControlItemPoznamka")
        Me.BLayoutControlItemPoznamka.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 154)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(514, 163)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(514, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSkupinovaKarta
        '
        Me.lciSkupinovaKarta.Control = Me.BLookUpEditXpcKarta
        resources.ApplyResources(Me.lciSkupinovaKarta, "lciSkupinovaKarta")
        Me.lciSkupinovaKarta.Location = New System.Drawing.Point(0, 120)
        Me.lciSkupinovaKarta.Name = "lciSkupinovaKarta"
        Me.lciSkupinovaKarta.Size = New System.Drawing.Size(514, 24)
        Me.lciSkupinovaKarta.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemPocet
        '
        Me.BLayoutControlItemPocet.Control = Me.BSpinEditPocet
        Me.BLayoutControlItemPocet.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemPocet.Name = "BLayoutControlItemPocet"
        Me.BLayoutControlItemPocet.Size = New System.Drawing.Size(141, 24)
        resources.ApplyResources(Me.BLayoutControlItemPocet, "BLayoutControlItemPocet")
        Me.BLayoutControlItemPocet.TextSize = New System.Drawing.Size(80, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(141, 48)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(373, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditOoppPracovnyProstriedok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditOoppPracovnyProstriedok.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditOoppPracovnyProstriedok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSpinEditPocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BSpinEditInterval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPridelenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPridelenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOOPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNaroku.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNaroku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPracovnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSkupinovaKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLookUpEditOOPP As bLookUpEditXno
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BDateEditDatumPridelenia As bDateEdit
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BDateEditDatumNaroku As bDateEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXnoPracovnik As bLookUpEditXno
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSpinEditInterval As bSpinEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditPoznamka As bTextEdit
    Friend WithEvents BLayoutControlItemPoznamka As bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As bXtraTabControl
    Friend WithEvents tabPrilohy As bXtraTabPage
    Friend WithEvents tabVydaje As bXtraTabPage
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXpcKarta As bLookUpEditXno
    Friend WithEvents lciSkupinovaKarta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSpinEditPocet As bSpinEdit
    Friend WithEvents BLayoutControlItemPocet As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
End Class
