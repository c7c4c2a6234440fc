<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditWfsUkony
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditWfsUkony))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditAutomat = New ObneDor.Fw.Win.bCheckEdit()
        Me.UPanelPdf1 = New ObneDor.Fw.Win.uPanelPdf()
        Me.BCheckEditRozhodnute = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditSchvalovatel = New ObneDor.Fw.Win.bButtonEditOtvor()
        Me.BTextEditMail = New ObneDor.Fw.Win.bTextEdit()
        Me.BMemoEditKomentar = New ObneDor.Fw.Win.bMemoEdit()
        Me.BImageComboBoxStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditVidel = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatumPredpoklUkoncenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumZopakovatVyzvu = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditExtCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumReakcie = New ObneDor.Fw.Win.bDateEdit()
        Me.BImageComboBoxReakcia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditReakciaAutomat = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.lblHlavicka = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditAutomat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozhodnute.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSchvalovatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVidel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPredpoklUkoncenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPredpoklUkoncenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZopakovatVyzvu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZopakovatVyzvu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumReakcie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumReakcie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxReakcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditReakciaAutomat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHlavicka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAutomat)
        Me.BLayoutControl1.Controls.Add(Me.UPanelPdf1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozhodnute)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSchvalovatel)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMail)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditKomentar)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxStav)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVidel)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPredpoklUkoncenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZopakovatVyzvu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExtCislo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumReakcie)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxReakcia)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditReakciaAutomat)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem13, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem6, Me.LayoutControlItem14, Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem1})
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(659, 543, 450, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditAutomat
        '
        Me.BCheckEditAutomat.EnterIndex = 0
        Me.BCheckEditAutomat.EnterStop = False
        Me.BCheckEditAutomat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutomat, "BCheckEditAutomat")
        Me.BCheckEditAutomat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAutomat.Name = "BCheckEditAutomat"
        Me.BCheckEditAutomat.Properties.Caption = resources.GetString("BCheckEditAutomat.Properties.Caption")
        Me.BCheckEditAutomat.Properties.ReadOnly = True
        Me.BCheckEditAutomat.StyleController = Me.BLayoutControl1
        '
        'UPanelPdf1
        '
        resources.ApplyResources(Me.UPanelPdf1, "UPanelPdf1")
        Me.UPanelPdf1.Name = "UPanelPdf1"
        Me.UPanelPdf1.PanelGridPrilohy = Nothing
        '
        'BCheckEditRozhodnute
        '
        Me.BCheckEditRozhodnute.EnterIndex = 0
        Me.BCheckEditRozhodnute.EnterStop = False
        Me.BCheckEditRozhodnute.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRozhodnute, "BCheckEditRozhodnute")
        Me.BCheckEditRozhodnute.MenuManager = Me.BarManagerEdit
        Me.BCheckEditRozhodnute.Name = "BCheckEditRozhodnute"
        Me.BCheckEditRozhodnute.Properties.Caption = resources.GetString("BCheckEditRozhodnute.Properties.Caption")
        Me.BCheckEditRozhodnute.StyleController = Me.BLayoutControl1
        '
        'BTextEditSchvalovatel
        '
        Me.BTextEditSchvalovatel.EnterIndex = 0
        Me.BTextEditSchvalovatel.EnterStop = False
        Me.BTextEditSchvalovatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSchvalovatel, "BTextEditSchvalovatel")
        Me.BTextEditSchvalovatel.MenuManager = Me.BarManagerEdit
        Me.BTextEditSchvalovatel.Name = "BTextEditSchvalovatel"
        Me.BTextEditSchvalovatel.NoUpAndDown = True
        Me.BTextEditSchvalovatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditSchvalovatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditSchvalovatel.Properties.ReadOnly = True
        Me.BTextEditSchvalovatel.StyleController = Me.BLayoutControl1
        '
        'BTextEditMail
        '
        Me.BTextEditMail.EnterIndex = 0
        Me.BTextEditMail.EnterStop = False
        Me.BTextEditMail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMail, "BTextEditMail")
        Me.BTextEditMail.MenuManager = Me.BarManagerEdit
        Me.BTextEditMail.Name = "BTextEditMail"
        Me.BTextEditMail.NoUpAndDown = True
        Me.BTextEditMail.Properties.ReadOnly = True
        Me.BTextEditMail.ReadOnlyKeepNormalColors = True
        Me.BTextEditMail.StyleController = Me.BLayoutControl1
        '
        'BMemoEditKomentar
        '
        resources.ApplyResources(Me.BMemoEditKomentar, "BMemoEditKomentar")
        Me.BMemoEditKomentar.MenuManager = Me.BarManagerEdit
        Me.BMemoEditKomentar.Name = "BMemoEditKomentar"
        Me.BMemoEditKomentar.NoUpAndDown = False
        Me.BMemoEditKomentar.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxStav
        '
        Me.BImageComboBoxStav.EnterIndex = 0
        Me.BImageComboBoxStav.EnterStop = False
        Me.BImageComboBoxStav.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxStav, "BImageComboBoxStav")
        Me.BImageComboBoxStav.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxStav.Name = "BImageComboBoxStav"
        Me.BImageComboBoxStav.NoUpAndDown = True
        Me.BImageComboBoxStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxStav.Properties.ReadOnly = True
        Me.BImageComboBoxStav.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVidel
        '
        Me.BCheckEditVidel.EnterIndex = 0
        Me.BCheckEditVidel.EnterStop = False
        Me.BCheckEditVidel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVidel, "BCheckEditVidel")
        Me.BCheckEditVidel.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVidel.Name = "BCheckEditVidel"
        Me.BCheckEditVidel.Properties.Caption = resources.GetString("BCheckEditVidel.Properties.Caption")
        Me.BCheckEditVidel.Properties.ReadOnly = True
        Me.BCheckEditVidel.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumPredpoklUkoncenia
        '
        resources.ApplyResources(Me.BDateEditDatumPredpoklUkoncenia, "BDateEditDatumPredpoklUkoncenia")
        Me.BDateEditDatumPredpoklUkoncenia.EnterIndex = 0
        Me.BDateEditDatumPredpoklUkoncenia.EnterStop = False
        Me.BDateEditDatumPredpoklUkoncenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPredpoklUkoncenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPredpoklUkoncenia.Name = "BDateEditDatumPredpoklUkoncenia"
        Me.BDateEditDatumPredpoklUkoncenia.NoUpAndDown = True
        Me.BDateEditDatumPredpoklUkoncenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPredpoklUkoncenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPredpoklUkoncenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPredpoklUkoncenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPredpoklUkoncenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPredpoklUkoncenia.Properties.ReadOnly = True
        Me.BDateEditDatumPredpoklUkoncenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPredpoklUkoncenia.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumZopakovatVyzvu
        '
        resources.ApplyResources(Me.BDateEditDatumZopakovatVyzvu, "BDateEditDatumZopakovatVyzvu")
        Me.BDateEditDatumZopakovatVyzvu.EnterIndex = 0
        Me.BDateEditDatumZopakovatVyzvu.EnterStop = False
        Me.BDateEditDatumZopakovatVyzvu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZopakovatVyzvu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumZopakovatVyzvu.Name = "BDateEditDatumZopakovatVyzvu"
        Me.BDateEditDatumZopakovatVyzvu.NoUpAndDown = True
        Me.BDateEditDatumZopakovatVyzvu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZopakovatVyzvu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZopakovatVyzvu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZopakovatVyzvu.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZopakovatVyzvu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZopakovatVyzvu.Properties.ReadOnly = True
        Me.BDateEditDatumZopakovatVyzvu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZopakovatVyzvu.StyleController = Me.BLayoutControl1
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
        Me.BDateEditDatum.Properties.ReadOnly = True
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BTextEditExtCislo
        '
        Me.BTextEditExtCislo.EnterIndex = 0
        Me.BTextEditExtCislo.EnterMoveNextControl = True
        Me.BTextEditExtCislo.EnterStop = False
        Me.BTextEditExtCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditExtCislo, "BTextEditExtCislo")
        Me.BTextEditExtCislo.Name = "BTextEditExtCislo"
        Me.BTextEditExtCislo.NoUpAndDown = True
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditExtCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditExtCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditExtCislo.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumReakcie
        '
        resources.ApplyResources(Me.BDateEditDatumReakcie, "BDateEditDatumReakcie")
        Me.BDateEditDatumReakcie.EnterIndex = 0
        Me.BDateEditDatumReakcie.EnterStop = False
        Me.BDateEditDatumReakcie.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumReakcie.Name = "BDateEditDatumReakcie"
        Me.BDateEditDatumReakcie.NoUpAndDown = True
        Me.BDateEditDatumReakcie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumReakcie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumReakcie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumReakcie.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumReakcie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumReakcie.Properties.ReadOnly = True
        Me.BDateEditDatumReakcie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumReakcie.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxReakcia
        '
        Me.BImageComboBoxReakcia.EnterIndex = 0
        Me.BImageComboBoxReakcia.EnterStop = False
        Me.BImageComboBoxReakcia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxReakcia, "BImageComboBoxReakcia")
        Me.BImageComboBoxReakcia.Name = "BImageComboBoxReakcia"
        Me.BImageComboBoxReakcia.NoUpAndDown = True
        Me.BImageComboBoxReakcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxReakcia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxReakcia.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditReakciaAutomat
        '
        Me.BImageComboBoxEditReakciaAutomat.EnterIndex = 0
        Me.BImageComboBoxEditReakciaAutomat.EnterStop = False
        Me.BImageComboBoxEditReakciaAutomat.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxEditReakciaAutomat, "BImageComboBoxEditReakciaAutomat")
        Me.BImageComboBoxEditReakciaAutomat.Name = "BImageComboBoxEditReakciaAutomat"
        Me.BImageComboBoxEditReakciaAutomat.NoUpAndDown = True
        Me.BImageComboBoxEditReakciaAutomat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditReakciaAutomat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditReakciaAutomat.Properties.ReadOnly = True
        Me.BImageComboBoxEditReakciaAutomat.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(234, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BImageComboBoxEditReakciaAutomat
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(225, 95)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditSchvalovatel
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(450, 24)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditMail
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(450, 24)
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditVidel
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(450, 23)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCheckEditRozhodnute
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(450, 23)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatumPredpoklUkoncenia
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(208, 24)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(116, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditDatumZopakovatVyzvu
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(450, 24)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 22)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(175, 24)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem12, Me.LayoutControlItem15, Me.LayoutControlItem8, Me.EmptySpaceItem1, Me.lblHlavicka, Me.LayoutControlItem7, Me.LayoutControlItem16})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(470, 384)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BMemoEditKomentar
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 287)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 53)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(65, 53)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(450, 53)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BImageComboBoxReakcia
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 340)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(204, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.UPanelPdf1
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(450, 241)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BImageComboBoxStav
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 22)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(183, 24)
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(46, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(204, 340)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(246, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblHlavicka
        '
        Me.lblHlavicka.AllowHotTrack = False
        Me.lblHlavicka.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("lblHlavicka.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.lblHlavicka.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.lblHlavicka, "lblHlavicka")
        Me.lblHlavicka.Location = New System.Drawing.Point(0, 0)
        Me.lblHlavicka.Name = "lblHlavicka"
        Me.lblHlavicka.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        Me.lblHlavicka.Size = New System.Drawing.Size(450, 22)
        Me.lblHlavicka.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 5)
        Me.lblHlavicka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblHlavicka.TextSize = New System.Drawing.Size(50, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditDatumReakcie
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(183, 22)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(124, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCheckEditAutomat
        Me.LayoutControlItem16.Location = New System.Drawing.Point(307, 22)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(143, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'EditWfsUkony
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditWfsUkony"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditAutomat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozhodnute.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSchvalovatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVidel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPredpoklUkoncenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPredpoklUkoncenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZopakovatVyzvu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZopakovatVyzvu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumReakcie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumReakcie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxReakcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditReakciaAutomat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHlavicka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditExtCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumPredpoklUkoncenia As Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumZopakovatVyzvu As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVidel As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxStav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditKomentar As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMail As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSchvalovatel As Fw.Win.bButtonEditOtvor
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumReakcie As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxReakcia As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditReakciaAutomat As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRozhodnute As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelPdf1 As Fw.Win.uPanelPdf
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents lblHlavicka As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditAutomat As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
End Class
