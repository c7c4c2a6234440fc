Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSarzaPocStav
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSarzaPocStav))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditText4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditText2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditText3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditText1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlZalletec = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditRozoberane = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZabite = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPovod = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemPovod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumVyroby = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditKusyCelkom = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditExspiracia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditSarza = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUDI = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItemUDI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemText1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemText4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemText2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemText3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemSarza = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemExspiracia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKusy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKusyCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemDatumVyroby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditBlokovana = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditText4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditText2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditText3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditText1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlZalletec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlZalletec.SuspendLayout()
        CType(Me.BTextEditRozoberane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZabite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPovod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPovod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExspiracia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExspiracia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSarza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUDI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemText1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemText4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemText2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemText3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSarza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemExspiracia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKusy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKusyCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumVyroby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditBlokovana.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 185)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(393, 44)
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
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditBlokovana)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditText4)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditText2)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditText3)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditText1)
        Me.BLayoutControlMain.Controls.Add(Me.BLayoutControlZalletec)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumVyroby)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKusyCelkom)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKusy)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditExspiracia)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditSarza)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditUDI)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemUDI, Me.BLayoutControlItemText1, Me.BLayoutControlItemText4, Me.BLayoutControlItemText2, Me.BLayoutControlItemText3})
        Me.BLayoutControlMain.LayoutVersion = "3"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(550, 238, 293, 350))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroup1
        Me.BLayoutControlMain.Size = New System.Drawing.Size(393, 161)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditText4
        '
        Me.BTextEditText4.EnterIndex = 0
        Me.BTextEditText4.EnterStop = False
        Me.BTextEditText4.HodnotaAutomatickyPamatat = False
        Me.BTextEditText4.Location = New System.Drawing.Point(85, 92)
        Me.BTextEditText4.MenuManager = Me.BarManagerEdit
        Me.BTextEditText4.Name = "BTextEditText4"
        Me.BTextEditText4.NoUpAndDown = True
        Me.BTextEditText4.ReadOnlyKeepNormalColors = True
        Me.BTextEditText4.Size = New System.Drawing.Size(101, 20)
        Me.BTextEditText4.StyleController = Me.BLayoutControlMain
        Me.BTextEditText4.TabIndex = 17
        '
        'BTextEditText2
        '
        Me.BTextEditText2.EnterIndex = 0
        Me.BTextEditText2.EnterStop = False
        Me.BTextEditText2.HodnotaAutomatickyPamatat = False
        Me.BTextEditText2.Location = New System.Drawing.Point(85, 85)
        Me.BTextEditText2.MenuManager = Me.BarManagerEdit
        Me.BTextEditText2.Name = "BTextEditText2"
        Me.BTextEditText2.NoUpAndDown = True
        Me.BTextEditText2.ReadOnlyKeepNormalColors = True
        Me.BTextEditText2.Size = New System.Drawing.Size(101, 20)
        Me.BTextEditText2.StyleController = Me.BLayoutControlMain
        Me.BTextEditText2.TabIndex = 16
        '
        'BTextEditText3
        '
        Me.BTextEditText3.EnterIndex = 0
        Me.BTextEditText3.EnterStop = False
        Me.BTextEditText3.HodnotaAutomatickyPamatat = False
        Me.BTextEditText3.Location = New System.Drawing.Point(85, 84)
        Me.BTextEditText3.MenuManager = Me.BarManagerEdit
        Me.BTextEditText3.Name = "BTextEditText3"
        Me.BTextEditText3.NoUpAndDown = True
        Me.BTextEditText3.ReadOnlyKeepNormalColors = True
        Me.BTextEditText3.Size = New System.Drawing.Size(109, 20)
        Me.BTextEditText3.StyleController = Me.BLayoutControlMain
        Me.BTextEditText3.TabIndex = 15
        '
        'BTextEditText1
        '
        Me.BTextEditText1.EnterIndex = 0
        Me.BTextEditText1.EnterStop = False
        Me.BTextEditText1.HodnotaAutomatickyPamatat = False
        Me.BTextEditText1.Location = New System.Drawing.Point(85, 92)
        Me.BTextEditText1.MenuManager = Me.BarManagerEdit
        Me.BTextEditText1.Name = "BTextEditText1"
        Me.BTextEditText1.NoUpAndDown = True
        Me.BTextEditText1.ReadOnlyKeepNormalColors = True
        Me.BTextEditText1.Size = New System.Drawing.Size(101, 20)
        Me.BTextEditText1.StyleController = Me.BLayoutControlMain
        Me.BTextEditText1.TabIndex = 14
        '
        'BLayoutControlZalletec
        '
        Me.BLayoutControlZalletec.Controls.Add(Me.BTextEditRozoberane)
        Me.BLayoutControlZalletec.Controls.Add(Me.BTextEditZabite)
        Me.BLayoutControlZalletec.Controls.Add(Me.BTextEditPovod)
        Me.BLayoutControlZalletec.Location = New System.Drawing.Point(12, 94)
        Me.BLayoutControlZalletec.Name = "BLayoutControlZalletec"
        Me.BLayoutControlZalletec.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(708, 0, 650, 400))
        Me.BLayoutControlZalletec.Root = Me.Root
        Me.BLayoutControlZalletec.Size = New System.Drawing.Size(369, 55)
        Me.BLayoutControlZalletec.TabIndex = 12
        Me.BLayoutControlZalletec.Text = "BLayoutControl1"
        Me.BLayoutControlZalletec.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditRozoberane
        '
        Me.BTextEditRozoberane.EditValue = ""
        Me.BTextEditRozoberane.EnterIndex = 0
        Me.BTextEditRozoberane.EnterStop = False
        Me.BTextEditRozoberane.HodnotaAutomatickyPamatat = False
        Me.BTextEditRozoberane.Location = New System.Drawing.Point(317, 12)
        Me.BTextEditRozoberane.MenuManager = Me.BarManagerEdit
        Me.BTextEditRozoberane.Name = "BTextEditRozoberane"
        Me.BTextEditRozoberane.NoUpAndDown = True
        Me.BTextEditRozoberane.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozoberane.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditRozoberane.StyleController = Me.BLayoutControlZalletec
        Me.BTextEditRozoberane.TabIndex = 6
        '
        'BTextEditZabite
        '
        Me.BTextEditZabite.EnterIndex = 0
        Me.BTextEditZabite.EnterStop = False
        Me.BTextEditZabite.HodnotaAutomatickyPamatat = False
        Me.BTextEditZabite.Location = New System.Drawing.Point(180, 12)
        Me.BTextEditZabite.MenuManager = Me.BarManagerEdit
        Me.BTextEditZabite.Name = "BTextEditZabite"
        Me.BTextEditZabite.NoUpAndDown = True
        Me.BTextEditZabite.ReadOnlyKeepNormalColors = True
        Me.BTextEditZabite.Size = New System.Drawing.Size(66, 20)
        Me.BTextEditZabite.StyleController = Me.BLayoutControlZalletec
        Me.BTextEditZabite.TabIndex = 5
        '
        'BTextEditPovod
        '
        Me.BTextEditPovod.EnterIndex = 0
        Me.BTextEditPovod.EnterStop = False
        Me.BTextEditPovod.HodnotaAutomatickyPamatat = False
        Me.BTextEditPovod.Location = New System.Drawing.Point(41, 12)
        Me.BTextEditPovod.MenuManager = Me.BarManagerEdit
        Me.BTextEditPovod.Name = "BTextEditPovod"
        Me.BTextEditPovod.NoUpAndDown = True
        Me.BTextEditPovod.ReadOnlyKeepNormalColors = True
        Me.BTextEditPovod.Size = New System.Drawing.Size(96, 20)
        Me.BTextEditPovod.StyleController = Me.BLayoutControlZalletec
        Me.BTextEditPovod.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPovod, Me.EmptySpaceItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 10)
        Me.Root.Size = New System.Drawing.Size(369, 55)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemPovod
        '
        Me.BLayoutControlItemPovod.Control = Me.BTextEditPovod
        Me.BLayoutControlItemPovod.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemPovod.Name = "BLayoutControlItemPovod"
        Me.BLayoutControlItemPovod.Size = New System.Drawing.Size(139, 24)
        Me.BLayoutControlItemPovod.Text = "Pôvod:"
        Me.BLayoutControlItemPovod.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPovod.TextSize = New System.Drawing.Size(34, 13)
        Me.BLayoutControlItemPovod.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(369, 11)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditZabite
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(139, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(109, 24)
        Me.BLayoutControlItem3.Text = "Zabité:"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(34, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditRozoberane
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(248, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem4.Text = "Rozoberané:"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(62, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BDateEditDatumVyroby
        '
        Me.BDateEditDatumVyroby.EditValue = Nothing
        Me.BDateEditDatumVyroby.EnterIndex = 0
        Me.BDateEditDatumVyroby.EnterStop = False
        Me.BDateEditDatumVyroby.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyroby.Location = New System.Drawing.Point(258, 36)
        Me.BDateEditDatumVyroby.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVyroby.Name = "BDateEditDatumVyroby"
        Me.BDateEditDatumVyroby.NoUpAndDown = True
        Me.BDateEditDatumVyroby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BDateEditDatumVyroby.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyroby.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyroby.Size = New System.Drawing.Size(123, 20)
        Me.BDateEditDatumVyroby.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumVyroby.TabIndex = 11
        '
        'BCalcEditKusyCelkom
        '
        Me.BCalcEditKusyCelkom.EnterIndex = 0
        Me.BCalcEditKusyCelkom.EnterStop = False
        Me.BCalcEditKusyCelkom.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyCelkom.Location = New System.Drawing.Point(85, 60)
        Me.BCalcEditKusyCelkom.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusyCelkom.Name = "BCalcEditKusyCelkom"
        Me.BCalcEditKusyCelkom.NemenitDisabledColor = False
        Me.BCalcEditKusyCelkom.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyCelkom.NezobrazovatNulu = False
        Me.BCalcEditKusyCelkom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditKusyCelkom.Properties.ReadOnly = True
        Me.BCalcEditKusyCelkom.Size = New System.Drawing.Size(96, 20)
        Me.BCalcEditKusyCelkom.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKusyCelkom.TabIndex = 10
        Me.BCalcEditKusyCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusy
        '
        Me.BCalcEditKusy.EnterIndex = 0
        Me.BCalcEditKusy.EnterStop = False
        Me.BCalcEditKusy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusy.Location = New System.Drawing.Point(85, 36)
        Me.BCalcEditKusy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusy.Name = "BCalcEditKusy"
        Me.BCalcEditKusy.NemenitDisabledColor = False
        Me.BCalcEditKusy.NezobrazovatKalkulacku = True
        Me.BCalcEditKusy.NezobrazovatNulu = False
        Me.BCalcEditKusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditKusy.Size = New System.Drawing.Size(96, 20)
        Me.BCalcEditKusy.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKusy.TabIndex = 9
        Me.BCalcEditKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditExspiracia
        '
        Me.BDateEditExspiracia.EditValue = Nothing
        Me.BDateEditExspiracia.EnterIndex = 0
        Me.BDateEditExspiracia.EnterStop = False
        Me.BDateEditExspiracia.HodnotaAutomatickyPamatat = False
        Me.BDateEditExspiracia.Location = New System.Drawing.Point(258, 12)
        Me.BDateEditExspiracia.MenuManager = Me.BarManagerEdit
        Me.BDateEditExspiracia.Name = "BDateEditExspiracia"
        Me.BDateEditExspiracia.NoUpAndDown = True
        Me.BDateEditExspiracia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BDateEditExspiracia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BDateEditExspiracia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditExspiracia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditExspiracia.Size = New System.Drawing.Size(123, 20)
        Me.BDateEditExspiracia.StyleController = Me.BLayoutControlMain
        Me.BDateEditExspiracia.TabIndex = 8
        '
        'BTextEditSarza
        '
        Me.BTextEditSarza.EnterIndex = 0
        Me.BTextEditSarza.EnterMoveNextControl = True
        Me.BTextEditSarza.EnterStop = False
        Me.BTextEditSarza.HodnotaAutomatickyPamatat = False
        Me.BTextEditSarza.Location = New System.Drawing.Point(85, 12)
        Me.BTextEditSarza.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextEditSarza.Name = "BTextEditSarza"
        Me.BTextEditSarza.NoUpAndDown = True
        Me.BTextEditSarza.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSarza.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSarza.ReadOnlyKeepNormalColors = True
        Me.BTextEditSarza.Size = New System.Drawing.Size(96, 20)
        Me.BTextEditSarza.StyleController = Me.BLayoutControlMain
        Me.BTextEditSarza.TabIndex = 7
        '
        'BTextEditUDI
        '
        Me.BTextEditUDI.EnterIndex = 0
        Me.BTextEditUDI.EnterMoveNextControl = True
        Me.BTextEditUDI.EnterStop = False
        Me.BTextEditUDI.HodnotaAutomatickyPamatat = False
        Me.BTextEditUDI.Location = New System.Drawing.Point(85, 70)
        Me.BTextEditUDI.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextEditUDI.Name = "BTextEditUDI"
        Me.BTextEditUDI.NoUpAndDown = True
        Me.BTextEditUDI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUDI.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUDI.ReadOnlyKeepNormalColors = True
        Me.BTextEditUDI.Size = New System.Drawing.Size(357, 20)
        Me.BTextEditUDI.StyleController = Me.BLayoutControlMain
        Me.BTextEditUDI.TabIndex = 7
        '
        'LayoutControlItemUDI
        '
        Me.LayoutControlItemUDI.Control = Me.BTextEditUDI
        Me.LayoutControlItemUDI.CustomizationFormText = "UDI"
        Me.LayoutControlItemUDI.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItemUDI.Name = "LayoutControlItemUDI"
        Me.LayoutControlItemUDI.Size = New System.Drawing.Size(434, 24)
        Me.LayoutControlItemUDI.Text = "UDI"
        Me.LayoutControlItemUDI.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemText1
        '
        Me.BLayoutControlItemText1.Control = Me.BTextEditText1
        Me.BLayoutControlItemText1.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemText1.Name = "BLayoutControlItemText1"
        Me.BLayoutControlItemText1.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItemText1.Text = "Text 1"
        Me.BLayoutControlItemText1.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemText4
        '
        Me.BLayoutControlItemText4.Control = Me.BTextEditText4
        Me.BLayoutControlItemText4.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemText4.Name = "BLayoutControlItemText4"
        Me.BLayoutControlItemText4.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItemText4.Text = "Text 4"
        Me.BLayoutControlItemText4.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemText2
        '
        Me.BLayoutControlItemText2.Control = Me.BTextEditText2
        Me.BLayoutControlItemText2.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemText2.Name = "BLayoutControlItemText2"
        Me.BLayoutControlItemText2.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItemText2.Text = "Text 2"
        Me.BLayoutControlItemText2.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemText3
        '
        Me.BLayoutControlItemText3.Control = Me.BTextEditText3
        Me.BLayoutControlItemText3.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemText3.Name = "BLayoutControlItemText3"
        Me.BLayoutControlItemText3.Size = New System.Drawing.Size(186, 24)
        Me.BLayoutControlItemText3.Text = "Text 3"
        Me.BLayoutControlItemText3.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSarza, Me.BLayoutControlItemExspiracia, Me.LayoutControlItemKusy, Me.BLayoutControlItemKusyCelkom, Me.BEmptySpaceItem2, Me.BLayoutControlItemDatumVyroby, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(393, 161)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemSarza
        '
        Me.LayoutControlItemSarza.Control = Me.BTextEditSarza
        Me.LayoutControlItemSarza.CustomizationFormText = "Názov"
        Me.LayoutControlItemSarza.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemSarza.Name = "LayoutControlItemSarza"
        Me.LayoutControlItemSarza.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemSarza.Text = "Šarža"
        Me.LayoutControlItemSarza.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemExspiracia
        '
        Me.BLayoutControlItemExspiracia.Control = Me.BDateEditExspiracia
        Me.BLayoutControlItemExspiracia.Location = New System.Drawing.Point(173, 0)
        Me.BLayoutControlItemExspiracia.Name = "BLayoutControlItemExspiracia"
        Me.BLayoutControlItemExspiracia.Size = New System.Drawing.Size(200, 24)
        Me.BLayoutControlItemExspiracia.Text = "Exspirácia"
        Me.BLayoutControlItemExspiracia.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItemKusy
        '
        Me.LayoutControlItemKusy.Control = Me.BCalcEditKusy
        Me.LayoutControlItemKusy.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemKusy.Name = "LayoutControlItemKusy"
        Me.LayoutControlItemKusy.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemKusy.Text = "Stav"
        Me.LayoutControlItemKusy.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemKusyCelkom
        '
        Me.BLayoutControlItemKusyCelkom.Control = Me.BCalcEditKusyCelkom
        Me.BLayoutControlItemKusyCelkom.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemKusyCelkom.Name = "BLayoutControlItemKusyCelkom"
        Me.BLayoutControlItemKusyCelkom.Size = New System.Drawing.Size(173, 24)
        Me.BLayoutControlItemKusyCelkom.Text = "Celkový stav"
        Me.BLayoutControlItemKusyCelkom.TextSize = New System.Drawing.Size(68, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 72)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(373, 10)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemDatumVyroby
        '
        Me.BLayoutControlItemDatumVyroby.Control = Me.BDateEditDatumVyroby
        Me.BLayoutControlItemDatumVyroby.Location = New System.Drawing.Point(173, 24)
        Me.BLayoutControlItemDatumVyroby.Name = "BLayoutControlItemDatumVyroby"
        Me.BLayoutControlItemDatumVyroby.Size = New System.Drawing.Size(200, 24)
        Me.BLayoutControlItemDatumVyroby.Text = "Dátum výroby"
        Me.BLayoutControlItemDatumVyroby.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLayoutControlZalletec
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(373, 59)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BCheckEditBlokovana
        '
        Me.BCheckEditBlokovana.EnterIndex = 0
        Me.BCheckEditBlokovana.EnterStop = False
        Me.BCheckEditBlokovana.HodnotaAutomatickyPamatat = False
        Me.BCheckEditBlokovana.Location = New System.Drawing.Point(185, 60)
        Me.BCheckEditBlokovana.MenuManager = Me.BarManagerEdit
        Me.BCheckEditBlokovana.Name = "BCheckEditBlokovana"
        Me.BCheckEditBlokovana.Properties.Caption = "Blokovaná"
        Me.BCheckEditBlokovana.Size = New System.Drawing.Size(196, 20)
        Me.BCheckEditBlokovana.StyleController = Me.BLayoutControlMain
        Me.BCheckEditBlokovana.TabIndex = 18
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditBlokovana
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(173, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(200, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EditSarzaPocStav
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(393, 229)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditSarzaPocStav"
        Me.Text = "Počiatočný stav šarže / exspirácie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditText4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditText2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditText3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditText1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlZalletec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlZalletec.ResumeLayout(False)
        CType(Me.BTextEditRozoberane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZabite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPovod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPovod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExspiracia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExspiracia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSarza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUDI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemText1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemText4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemText2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemText3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSarza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemExspiracia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKusy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKusyCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumVyroby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditBlokovana.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditSarza As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemSarza As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditExspiracia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemExspiracia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKusyCelkom As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKusy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemKusy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemKusyCelkom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditUDI As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemUDI As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatumVyroby As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatumVyroby As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditText2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditText3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditText1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemText1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemText3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemText2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditText4 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemText4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlZalletec As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditRozoberane As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditZabite As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPovod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItemPovod As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditBlokovana As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
