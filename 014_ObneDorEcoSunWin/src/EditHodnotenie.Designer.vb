<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditHodnotenie
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditHodnotenie))
        Me.BLayoutControlZaznamSkolenie = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditMinus = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEditPlus = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoZdroj = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSearchLookUpEditLinqOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoZapisal = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoHodnotenySubjekt = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlGroupOsvedcenia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHodnotenySubjekt = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZapisal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZdroj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPlus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMinus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlZaznamSkolenie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlZaznamSkolenie.SuspendLayout()
        CType(Me.BMemoEditMinus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPlus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZdroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZapisal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoHodnotenySubjekt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupOsvedcenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHodnotenySubjekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZapisal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZdroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMinus, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 343)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(630, 44)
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
        'BLayoutControlZaznamSkolenie
        '
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BMemoEditMinus)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BMemoEditPlus)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BLookUpEditXnoZdroj)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BSearchLookUpEditLinqOrganizacia)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BLookUpEditXnoZapisal)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BLookUpEditXnoHodnotenySubjekt)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlZaznamSkolenie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlZaznamSkolenie.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlZaznamSkolenie.Name = "BLayoutControlZaznamSkolenie"
        Me.BLayoutControlZaznamSkolenie.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(820, 59, 650, 400)
        Me.BLayoutControlZaznamSkolenie.Root = Me.BLayoutControlGroupOsvedcenia
        Me.BLayoutControlZaznamSkolenie.Size = New System.Drawing.Size(630, 319)
        Me.BLayoutControlZaznamSkolenie.TabIndex = 9
        Me.BLayoutControlZaznamSkolenie.Text = "BLayoutControl1"
        '
        'BMemoEditMinus
        '
        Me.BMemoEditMinus.Location = New System.Drawing.Point(118, 224)
        Me.BMemoEditMinus.MenuManager = Me.BarManagerEdit
        Me.BMemoEditMinus.Name = "BMemoEditMinus"
        Me.BMemoEditMinus.NoUpAndDown = False
        Me.BMemoEditMinus.Size = New System.Drawing.Size(500, 64)
        Me.BMemoEditMinus.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BMemoEditMinus.TabIndex = 11
        '
        'BMemoEditPlus
        '
        Me.BMemoEditPlus.Location = New System.Drawing.Point(118, 156)
        Me.BMemoEditPlus.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPlus.Name = "BMemoEditPlus"
        Me.BMemoEditPlus.NoUpAndDown = False
        Me.BMemoEditPlus.Size = New System.Drawing.Size(500, 64)
        Me.BMemoEditPlus.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BMemoEditPlus.TabIndex = 10
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(118, 132)
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(500, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BTextEditPopis.TabIndex = 9
        '
        'BLookUpEditXnoZdroj
        '
        Me.BLookUpEditXnoZdroj.DajLenPrezeranie = False
        Me.BLookUpEditXnoZdroj.DetailMember = Nothing
        Me.BLookUpEditXnoZdroj.EditValueObject = Nothing
        Me.BLookUpEditXnoZdroj.EnterIndex = 0
        Me.BLookUpEditXnoZdroj.EnterStop = False
        Me.BLookUpEditXnoZdroj.Funkcie = Nothing
        Me.BLookUpEditXnoZdroj.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoZdroj.Location = New System.Drawing.Point(118, 108)
        Me.BLookUpEditXnoZdroj.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZdroj.Name = "BLookUpEditXnoZdroj"
        Me.BLookUpEditXnoZdroj.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZdroj.NoUpAndDown = True
        Me.BLookUpEditXnoZdroj.ParentObject = Nothing
        Me.BLookUpEditXnoZdroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditXnoZdroj.Size = New System.Drawing.Size(500, 20)
        Me.BLookUpEditXnoZdroj.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BLookUpEditXnoZdroj.TabIndex = 8
        Me.BLookUpEditXnoZdroj.VypniEditTlacitka = False
        Me.BLookUpEditXnoZdroj.VypniGridTlacitko = False
        Me.BLookUpEditXnoZdroj.VypniNovy = False
        Me.BLookUpEditXnoZdroj.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditLinqOrganizacia
        '
        Me.BSearchLookUpEditLinqOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditLinqOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqOrganizacia.EnterStop = False
        Me.BSearchLookUpEditLinqOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqOrganizacia.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.Location = New System.Drawing.Point(118, 84)
        Me.BSearchLookUpEditLinqOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqOrganizacia.Name = "BSearchLookUpEditLinqOrganizacia"
        Me.BSearchLookUpEditLinqOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditLinqOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditLinqOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditLinqOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqOrganizacia.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqOrganizacia.Size = New System.Drawing.Size(500, 20)
        Me.BSearchLookUpEditLinqOrganizacia.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BSearchLookUpEditLinqOrganizacia.TabIndex = 7
        Me.BSearchLookUpEditLinqOrganizacia.View = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqOrganizacia.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoZapisal
        '
        Me.BLookUpEditXnoZapisal.DajLenPrezeranie = False
        Me.BLookUpEditXnoZapisal.DetailMember = Nothing
        Me.BLookUpEditXnoZapisal.EditValueObject = Nothing
        Me.BLookUpEditXnoZapisal.EnterIndex = 0
        Me.BLookUpEditXnoZapisal.EnterStop = False
        Me.BLookUpEditXnoZapisal.Funkcie = Nothing
        Me.BLookUpEditXnoZapisal.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoZapisal.Location = New System.Drawing.Point(118, 60)
        Me.BLookUpEditXnoZapisal.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZapisal.Name = "BLookUpEditXnoZapisal"
        Me.BLookUpEditXnoZapisal.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZapisal.NoUpAndDown = True
        Me.BLookUpEditXnoZapisal.ParentObject = Nothing
        Me.BLookUpEditXnoZapisal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditXnoZapisal.Size = New System.Drawing.Size(500, 20)
        Me.BLookUpEditXnoZapisal.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BLookUpEditXnoZapisal.TabIndex = 6
        Me.BLookUpEditXnoZapisal.VypniEditTlacitka = False
        Me.BLookUpEditXnoZapisal.VypniGridTlacitko = False
        Me.BLookUpEditXnoZapisal.VypniNovy = False
        Me.BLookUpEditXnoZapisal.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoHodnotenySubjekt
        '
        Me.BLookUpEditXnoHodnotenySubjekt.DajLenPrezeranie = False
        Me.BLookUpEditXnoHodnotenySubjekt.DetailMember = Nothing
        Me.BLookUpEditXnoHodnotenySubjekt.EditValueObject = Nothing
        Me.BLookUpEditXnoHodnotenySubjekt.EnterIndex = 0
        Me.BLookUpEditXnoHodnotenySubjekt.EnterStop = False
        Me.BLookUpEditXnoHodnotenySubjekt.Funkcie = Nothing
        Me.BLookUpEditXnoHodnotenySubjekt.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoHodnotenySubjekt.Location = New System.Drawing.Point(118, 36)
        Me.BLookUpEditXnoHodnotenySubjekt.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoHodnotenySubjekt.Name = "BLookUpEditXnoHodnotenySubjekt"
        Me.BLookUpEditXnoHodnotenySubjekt.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoHodnotenySubjekt.NoUpAndDown = True
        Me.BLookUpEditXnoHodnotenySubjekt.ParentObject = Nothing
        Me.BLookUpEditXnoHodnotenySubjekt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditXnoHodnotenySubjekt.Size = New System.Drawing.Size(500, 20)
        Me.BLookUpEditXnoHodnotenySubjekt.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BLookUpEditXnoHodnotenySubjekt.TabIndex = 5
        Me.BLookUpEditXnoHodnotenySubjekt.VypniEditTlacitka = False
        Me.BLookUpEditXnoHodnotenySubjekt.VypniGridTlacitko = False
        Me.BLookUpEditXnoHodnotenySubjekt.VypniNovy = False
        Me.BLookUpEditXnoHodnotenySubjekt.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(118, 12)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(195, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BDateEditDatum.TabIndex = 4
        '
        'BLayoutControlGroupOsvedcenia
        '
        Me.BLayoutControlGroupOsvedcenia.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupOsvedcenia.GroupBordersVisible = False
        Me.BLayoutControlGroupOsvedcenia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemDatum, Me.BLayoutControlItemHodnotenySubjekt, Me.BLayoutControlItemZapisal, Me.BLayoutControlItemOrganizacia, Me.BLayoutControlItemZdroj, Me.BLayoutControlItemPopis, Me.BLayoutControlItemPlus, Me.BLayoutControlItemMinus, Me.BEmptySpaceItem1})
        Me.BLayoutControlGroupOsvedcenia.Name = "Root"
        Me.BLayoutControlGroupOsvedcenia.Size = New System.Drawing.Size(630, 319)
        Me.BLayoutControlGroupOsvedcenia.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 280)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 19)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 19)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(610, 19)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(305, 24)
        Me.BLayoutControlItemDatum.Text = resources.GetString("BLayoutControlItemDatum.Text")
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItemHodnotenySubjekt
        '
        Me.BLayoutControlItemHodnotenySubjekt.Control = Me.BLookUpEditXnoHodnotenySubjekt
        Me.BLayoutControlItemHodnotenySubjekt.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemHodnotenySubjekt.Name = "BLayoutControlItemHodnotenySubjekt"
        Me.BLayoutControlItemHodnotenySubjekt.Size = New System.Drawing.Size(610, 24)
        Me.BLayoutControlItemHodnotenySubjekt.Text = resources.GetString("BLayoutControlItemHodnotenySubjekt.Text")
        Me.BLayoutControlItemHodnotenySubjekt.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItemZapisal
        '
        Me.BLayoutControlItemZapisal.Control = Me.BLookUpEditXnoZapisal
        Me.BLayoutControlItemZapisal.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemZapisal.Name = "BLayoutControlItemZapisal"
        Me.BLayoutControlItemZapisal.Size = New System.Drawing.Size(610, 24)
        Me.BLayoutControlItemZapisal.Text = resources.GetString("BLayoutControlItemZapisal.Text")
        Me.BLayoutControlItemZapisal.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItemOrganizacia
        '
        Me.BLayoutControlItemOrganizacia.Control = Me.BSearchLookUpEditLinqOrganizacia
        Me.BLayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemOrganizacia.Name = "BLayoutControlItemOrganizacia"
        Me.BLayoutControlItemOrganizacia.Size = New System.Drawing.Size(610, 24)
        Me.BLayoutControlItemOrganizacia.Text = resources.GetString("BLayoutControlItemOrganizacia.Text")
        Me.BLayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItemZdroj
        '
        Me.BLayoutControlItemZdroj.Control = Me.BLookUpEditXnoZdroj
        Me.BLayoutControlItemZdroj.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemZdroj.Name = "BLayoutControlItemZdroj"
        Me.BLayoutControlItemZdroj.Size = New System.Drawing.Size(610, 24)
        Me.BLayoutControlItemZdroj.Text = resources.GetString("BLayoutControlItemZdroj.Text")
        Me.BLayoutControlItemZdroj.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItemPopis
        '
        Me.BLayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.BLayoutControlItemPopis.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemPopis.Name = "BLayoutControlItemPopis"
        Me.BLayoutControlItemPopis.Size = New System.Drawing.Size(610, 24)
        Me.BLayoutControlItemPopis.Text = resources.GetString("BLayoutControlItemPopis.Text")
        Me.BLayoutControlItemPopis.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItemPlus
        '
        Me.BLayoutControlItemPlus.Control = Me.BMemoEditPlus
        Me.BLayoutControlItemPlus.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItemPlus.MinSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItemPlus.Name = "BLayoutControlItemPlus"
        Me.BLayoutControlItemPlus.Size = New System.Drawing.Size(610, 68)
        Me.BLayoutControlItemPlus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemPlus.Text = "Plus"
        Me.BLayoutControlItemPlus.TextSize = New System.Drawing.Size(94, 13)
        '
        'BLayoutControlItemMinus
        '
        Me.BLayoutControlItemMinus.Control = Me.BMemoEditMinus
        Me.BLayoutControlItemMinus.Location = New System.Drawing.Point(0, 212)
        Me.BLayoutControlItemMinus.MinSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItemMinus.Name = "BLayoutControlItemMinus"
        Me.BLayoutControlItemMinus.Size = New System.Drawing.Size(610, 68)
        Me.BLayoutControlItemMinus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemMinus.Text = resources.GetString("BLayoutControlItemMinus.Text")
        Me.BLayoutControlItemMinus.TextSize = New System.Drawing.Size(94, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(305, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(305, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditHodnotenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(630, 387)
        Me.Controls.Add(Me.BLayoutControlZaznamSkolenie)
        Me.IconOptions.Icon = CType(resources.GetObject("EditHodnotenie.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditHodnotenie"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlZaznamSkolenie, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlZaznamSkolenie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlZaznamSkolenie.ResumeLayout(False)
        CType(Me.BMemoEditMinus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPlus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZdroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZapisal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoHodnotenySubjekt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupOsvedcenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHodnotenySubjekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZapisal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZdroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMinus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControlZaznamSkolenie As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupOsvedcenia As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BMemoEditMinus As Fw.Win.bMemoEdit
    Friend WithEvents BMemoEditPlus As Fw.Win.bMemoEdit
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXnoZdroj As Fw.Win.bLookUpEditXno
    Friend WithEvents BSearchLookUpEditLinqOrganizacia As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXnoZapisal As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoHodnotenySubjekt As Fw.Win.bLookUpEditXno
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatum As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemHodnotenySubjekt As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZapisal As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemOrganizacia As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZdroj As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPopis As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPlus As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemMinus As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
