Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSarze
    Inherits bXtraFormEcoSun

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSarze))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditText3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditText2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditText1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditRozoberane = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZabite = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPovod = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumVyroby = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditUDI = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonVydajAutomat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridZoznam = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridSarzaPol()
        Me.BSimpleButtonPridat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditExspiracia = New ObneDor.Fw.Win.bDateEdit()
        Me.BGridLookUpEditComboBoxModeSarza = New ObneDor.Fw.Win.bGridLookUpEditComboBoxMode()
        Me.BGridLookUpEditComboBoxModeSarzaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnSarza = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnExspiracia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnStav = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnUDI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUDI = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemSarza = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemExspiracia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemBCalcEditMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPridat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemVydajAutomat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemPolozkaMnozstvo = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemDatumVyroby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZalletec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditText4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditText3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditText2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditText1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditRozoberane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZabite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPovod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUDI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExspiracia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExspiracia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditComboBoxModeSarza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditComboBoxModeSarzaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSarza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemExspiracia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBCalcEditMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPridat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVydajAutomat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPolozkaMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumVyroby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZalletec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditText4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditText4)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditText3)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditText2)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditText1)
        Me.BLayoutControlMain.Controls.Add(Me.BLayoutControl1)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumVyroby)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditUDI)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonVydajAutomat)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridZoznam)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonPridat)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditExspiracia)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditComboBoxModeSarza)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem7, Me.BLayoutControlItemUDI, Me.BLayoutControlItem6, Me.BLayoutControlItem8})
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1083, 309, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsFocus.EnableAutoTabOrder = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroup1
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditText3
        '
        Me.BTextEditText3.EnterIndex = 0
        Me.BTextEditText3.EnterStop = False
        Me.BTextEditText3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditText3, "BTextEditText3")
        Me.BTextEditText3.Name = "BTextEditText3"
        Me.BTextEditText3.NoUpAndDown = True
        Me.BTextEditText3.ReadOnlyKeepNormalColors = True
        Me.BTextEditText3.StyleController = Me.BLayoutControlMain
        '
        'BTextEditText2
        '
        Me.BTextEditText2.EnterIndex = 0
        Me.BTextEditText2.EnterStop = False
        Me.BTextEditText2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditText2, "BTextEditText2")
        Me.BTextEditText2.Name = "BTextEditText2"
        Me.BTextEditText2.NoUpAndDown = True
        Me.BTextEditText2.ReadOnlyKeepNormalColors = True
        Me.BTextEditText2.StyleController = Me.BLayoutControlMain
        '
        'BTextEditText1
        '
        Me.BTextEditText1.EnterIndex = 0
        Me.BTextEditText1.EnterStop = False
        Me.BTextEditText1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditText1, "BTextEditText1")
        Me.BTextEditText1.Name = "BTextEditText1"
        Me.BTextEditText1.NoUpAndDown = True
        Me.BTextEditText1.ReadOnlyKeepNormalColors = True
        Me.BTextEditText1.StyleController = Me.BLayoutControlMain
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozoberane)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZabite)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPovod)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(794, 0, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditRozoberane
        '
        Me.BTextEditRozoberane.EnterIndex = 0
        Me.BTextEditRozoberane.EnterStop = False
        Me.BTextEditRozoberane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRozoberane, "BTextEditRozoberane")
        Me.BTextEditRozoberane.Name = "BTextEditRozoberane"
        Me.BTextEditRozoberane.NoUpAndDown = True
        Me.BTextEditRozoberane.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozoberane.StyleController = Me.BLayoutControl1
        '
        'BTextEditZabite
        '
        Me.BTextEditZabite.EnterIndex = 0
        Me.BTextEditZabite.EnterStop = False
        Me.BTextEditZabite.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZabite, "BTextEditZabite")
        Me.BTextEditZabite.Name = "BTextEditZabite"
        Me.BTextEditZabite.NoUpAndDown = True
        Me.BTextEditZabite.ReadOnlyKeepNormalColors = True
        Me.BTextEditZabite.StyleController = Me.BLayoutControl1
        '
        'BTextEditPovod
        '
        Me.BTextEditPovod.EnterIndex = 0
        Me.BTextEditPovod.EnterStop = False
        Me.BTextEditPovod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPovod, "BTextEditPovod")
        Me.BTextEditPovod.Name = "BTextEditPovod"
        Me.BTextEditPovod.NoUpAndDown = True
        Me.BTextEditPovod.ReadOnlyKeepNormalColors = True
        Me.BTextEditPovod.StyleController = Me.BLayoutControl1
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 10)
        Me.Root.Size = New System.Drawing.Size(523, 70)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditPovod
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(174, 47)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditZabite
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(174, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(174, 47)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditRozoberane
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(348, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(175, 47)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(62, 13)
        '
        'BDateEditDatumVyroby
        '
        resources.ApplyResources(Me.BDateEditDatumVyroby, "BDateEditDatumVyroby")
        Me.BDateEditDatumVyroby.EnterIndex = 0
        Me.BDateEditDatumVyroby.EnterStop = False
        Me.BDateEditDatumVyroby.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyroby.Name = "BDateEditDatumVyroby"
        Me.BDateEditDatumVyroby.NoUpAndDown = True
        Me.BDateEditDatumVyroby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyroby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyroby.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyroby.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyroby.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyroby.StyleController = Me.BLayoutControlMain
        '
        'BTextEditUDI
        '
        Me.BTextEditUDI.EnterIndex = 0
        Me.BTextEditUDI.EnterStop = False
        Me.BTextEditUDI.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUDI, "BTextEditUDI")
        Me.BTextEditUDI.Name = "BTextEditUDI"
        Me.BTextEditUDI.NoUpAndDown = True
        Me.BTextEditUDI.ReadOnlyKeepNormalColors = True
        Me.BTextEditUDI.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonVydajAutomat
        '
        Me.BSimpleButtonVydajAutomat.EnterIndex = 0
        Me.BSimpleButtonVydajAutomat.EnterMoveNextControl = False
        Me.BSimpleButtonVydajAutomat.EnterStop = False
        Me.BSimpleButtonVydajAutomat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVydajAutomat.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonVydajAutomat, "BSimpleButtonVydajAutomat")
        Me.BSimpleButtonVydajAutomat.Name = "BSimpleButtonVydajAutomat"
        Me.BSimpleButtonVydajAutomat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVydajAutomat.StyleController = Me.BLayoutControlMain
        '
        'BCalcEditMnozstvo
        '
        Me.BCalcEditMnozstvo.EnterIndex = 0
        Me.BCalcEditMnozstvo.EnterStop = False
        Me.BCalcEditMnozstvo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMnozstvo, "BCalcEditMnozstvo")
        Me.BCalcEditMnozstvo.Name = "BCalcEditMnozstvo"
        Me.BCalcEditMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMnozstvo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMnozstvo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridZoznam
        '
        Me.UPanelGridZoznam.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznam.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZoznam.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznam.DataObjectType = Nothing
        Me.UPanelGridZoznam.DataSource = Nothing
        Me.UPanelGridZoznam.DataTypeCollection = Nothing
        Me.UPanelGridZoznam.DC_Postfix = ""
        Me.UPanelGridZoznam.ExportImport = False
        Me.UPanelGridZoznam.filteringUIContext = Nothing
        Me.UPanelGridZoznam.FormatColumnsDict = Nothing
        Me.UPanelGridZoznam.GridID = Nothing
        Me.UPanelGridZoznam.GridStatusBar = 0
        Me.UPanelGridZoznam.IsLinqDatasource = False
        Me.UPanelGridZoznam.jePrezeraciMod = False
        Me.UPanelGridZoznam.KontrolovatChybneSumare = False
        Me.UPanelGridZoznam.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZoznam, "UPanelGridZoznam")
        Me.UPanelGridZoznam.MaSumary = False
        Me.UPanelGridZoznam.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZoznam.Name = "UPanelGridZoznam"
        Me.UPanelGridZoznam.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznam.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznam.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznam.NedavatMesiacDoTextu = False
        Me.UPanelGridZoznam.NotSaveRestore = False
        Me.UPanelGridZoznam.oAplikaciaData = Nothing
        Me.UPanelGridZoznam.oAplikaciaWin = Nothing
        Me.UPanelGridZoznam.ObdobiePanelu = Nothing
        Me.UPanelGridZoznam.Oid = ""
        Me.UPanelGridZoznam.oStlpceHelper = Nothing
        Me.UPanelGridZoznam.ParentPanel = Nothing
        Me.UPanelGridZoznam.PivotForm = Nothing
        Me.UPanelGridZoznam.PomObjectType = Nothing
        Me.UPanelGridZoznam.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznam.PriamaTlac = False
        Me.UPanelGridZoznam.QuickSearchEnabled = False
        Me.UPanelGridZoznam.RiadkovaEditacia = False
        Me.UPanelGridZoznam.RokVisible = False
        Me.UPanelGridZoznam.SchovavatTooBar = False
        Me.UPanelGridZoznam.SchovavatZalozku = False
        Me.UPanelGridZoznam.SpravcaRozlozeni = Nothing
        Me.UPanelGridZoznam.StlpcePostFix = Nothing
        Me.UPanelGridZoznam.StlpcePostFixPivot = Nothing
        Me.UPanelGridZoznam.Uow = Nothing
        Me.UPanelGridZoznam.UseQuickSearch = True
        Me.UPanelGridZoznam.ZakazKopia = False
        Me.UPanelGridZoznam.ZobrazitBarNadpis = True
        '
        'BSimpleButtonPridat
        '
        Me.BSimpleButtonPridat.EnterIndex = 0
        Me.BSimpleButtonPridat.EnterMoveNextControl = False
        Me.BSimpleButtonPridat.EnterStop = False
        Me.BSimpleButtonPridat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPridat.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonPridat, "BSimpleButtonPridat")
        Me.BSimpleButtonPridat.Name = "BSimpleButtonPridat"
        Me.BSimpleButtonPridat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPridat.StyleController = Me.BLayoutControlMain
        '
        'BDateEditExspiracia
        '
        resources.ApplyResources(Me.BDateEditExspiracia, "BDateEditExspiracia")
        Me.BDateEditExspiracia.EnterIndex = 0
        Me.BDateEditExspiracia.EnterStop = False
        Me.BDateEditExspiracia.HodnotaAutomatickyPamatat = False
        Me.BDateEditExspiracia.Name = "BDateEditExspiracia"
        Me.BDateEditExspiracia.NoUpAndDown = True
        Me.BDateEditExspiracia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditExspiracia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditExspiracia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditExspiracia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditExspiracia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditExspiracia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditExspiracia.StyleController = Me.BLayoutControlMain
        '
        'BGridLookUpEditComboBoxModeSarza
        '
        Me.BGridLookUpEditComboBoxModeSarza.DetailMember = Nothing
        Me.BGridLookUpEditComboBoxModeSarza.EditValueObject = Nothing
        Me.BGridLookUpEditComboBoxModeSarza.EnterIndex = 0
        Me.BGridLookUpEditComboBoxModeSarza.EnterStop = False
        Me.BGridLookUpEditComboBoxModeSarza.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditComboBoxModeSarza, "BGridLookUpEditComboBoxModeSarza")
        Me.BGridLookUpEditComboBoxModeSarza.Name = "BGridLookUpEditComboBoxModeSarza"
        Me.BGridLookUpEditComboBoxModeSarza.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditComboBoxModeSarza.NoUpAndDown = False
        Me.BGridLookUpEditComboBoxModeSarza.ParentObject = Nothing
        Me.BGridLookUpEditComboBoxModeSarza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditComboBoxModeSarza.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditComboBoxModeSarza.Properties.PopupFormSize = New System.Drawing.Size(500, 0)
        Me.BGridLookUpEditComboBoxModeSarza.Properties.PopupView = Me.BGridLookUpEditComboBoxModeSarzaView
        Me.BGridLookUpEditComboBoxModeSarza.Properties.PopupWidthMode = DevExpress.XtraEditors.PopupWidthMode.UseEditorWidth
        Me.BGridLookUpEditComboBoxModeSarza.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditComboBoxModeSarza.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditComboBoxModeSarza.VypnuteCombo = False
        '
        'BGridLookUpEditComboBoxModeSarzaView
        '
        Me.BGridLookUpEditComboBoxModeSarzaView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnSarza, Me.GridColumnExspiracia, Me.GridColumnStav, Me.GridColumnUDI})
        Me.BGridLookUpEditComboBoxModeSarzaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditComboBoxModeSarzaView.Name = "BGridLookUpEditComboBoxModeSarzaView"
        Me.BGridLookUpEditComboBoxModeSarzaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditComboBoxModeSarzaView.OptionsView.ShowGroupPanel = False
        '
        'GridColumnSarza
        '
        resources.ApplyResources(Me.GridColumnSarza, "GridColumnSarza")
        Me.GridColumnSarza.FieldName = "Sarza"
        Me.GridColumnSarza.Name = "GridColumnSarza"
        '
        'GridColumnExspiracia
        '
        resources.ApplyResources(Me.GridColumnExspiracia, "GridColumnExspiracia")
        Me.GridColumnExspiracia.FieldName = "Exspiracia"
        Me.GridColumnExspiracia.Name = "GridColumnExspiracia"
        '
        'GridColumnStav
        '
        resources.ApplyResources(Me.GridColumnStav, "GridColumnStav")
        Me.GridColumnStav.DisplayFormat.FormatString = "n2"
        Me.GridColumnStav.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnStav.FieldName = "Stav12"
        Me.GridColumnStav.Name = "GridColumnStav"
        '
        'GridColumnUDI
        '
        resources.ApplyResources(Me.GridColumnUDI, "GridColumnUDI")
        Me.GridColumnUDI.FieldName = "UDI"
        Me.GridColumnUDI.Name = "GridColumnUDI"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonOK, "BSimpleButtonOK")
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditText1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(266, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditText2
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 80)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTextEditText3
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(266, 30)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemUDI
        '
        Me.BLayoutControlItemUDI.Control = Me.BTextEditUDI
        Me.BLayoutControlItemUDI.Location = New System.Drawing.Point(0, 85)
        Me.BLayoutControlItemUDI.Name = "BLayoutControlItemUDI"
        Me.BLayoutControlItemUDI.Size = New System.Drawing.Size(533, 30)
        resources.ApplyResources(Me.BLayoutControlItemUDI, "BLayoutControlItemUDI")
        Me.BLayoutControlItemUDI.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemOK, Me.EmptySpaceItem1, Me.BLayoutControlItemSarza, Me.BLayoutControlItemExspiracia, Me.BLayoutControlItem2, Me.BLayoutControlItemBCalcEditMnozstvo, Me.BLayoutControlItemPridat, Me.SimpleSeparator1, Me.EmptySpaceItem2, Me.BLayoutControlItemVydajAutomat, Me.SimpleLabelItemPolozkaMnozstvo, Me.EmptySpaceItem5, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BLayoutControlItemDatumVyroby, Me.BLayoutControlItemZalletec})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(533, 425)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(355, 393)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(178, 32)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(178, 393)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(177, 32)
        '
        'BLayoutControlItemSarza
        '
        Me.BLayoutControlItemSarza.Control = Me.BGridLookUpEditComboBoxModeSarza
        Me.BLayoutControlItemSarza.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemSarza.Name = "BLayoutControlItemSarza"
        Me.BLayoutControlItemSarza.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
        Me.BLayoutControlItemSarza.Size = New System.Drawing.Size(167, 27)
        resources.ApplyResources(Me.BLayoutControlItemSarza, "BLayoutControlItemSarza")
        Me.BLayoutControlItemSarza.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemExspiracia
        '
        Me.BLayoutControlItemExspiracia.Control = Me.BDateEditExspiracia
        Me.BLayoutControlItemExspiracia.Location = New System.Drawing.Point(177, 0)
        Me.BLayoutControlItemExspiracia.Name = "BLayoutControlItemExspiracia"
        Me.BLayoutControlItemExspiracia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
        Me.BLayoutControlItemExspiracia.Size = New System.Drawing.Size(239, 27)
        resources.ApplyResources(Me.BLayoutControlItemExspiracia, "BLayoutControlItemExspiracia")
        Me.BLayoutControlItemExspiracia.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridZoznam
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 163)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(533, 230)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemBCalcEditMnozstvo
        '
        Me.BLayoutControlItemBCalcEditMnozstvo.Control = Me.BCalcEditMnozstvo
        Me.BLayoutControlItemBCalcEditMnozstvo.Location = New System.Drawing.Point(177, 51)
        Me.BLayoutControlItemBCalcEditMnozstvo.Name = "BLayoutControlItemBCalcEditMnozstvo"
        Me.BLayoutControlItemBCalcEditMnozstvo.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemBCalcEditMnozstvo.Size = New System.Drawing.Size(239, 24)
        resources.ApplyResources(Me.BLayoutControlItemBCalcEditMnozstvo, "BLayoutControlItemBCalcEditMnozstvo")
        Me.BLayoutControlItemBCalcEditMnozstvo.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemPridat
        '
        Me.BLayoutControlItemPridat.Control = Me.BSimpleButtonPridat
        Me.BLayoutControlItemPridat.Location = New System.Drawing.Point(426, 0)
        Me.BLayoutControlItemPridat.MinSize = New System.Drawing.Size(68, 32)
        Me.BLayoutControlItemPridat.Name = "BLayoutControlItemPridat"
        Me.BLayoutControlItemPridat.Size = New System.Drawing.Size(107, 75)
        Me.BLayoutControlItemPridat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemPridat.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 162)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(533, 1)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 75)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(533, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemVydajAutomat
        '
        Me.BLayoutControlItemVydajAutomat.Control = Me.BSimpleButtonVydajAutomat
        Me.BLayoutControlItemVydajAutomat.Location = New System.Drawing.Point(0, 393)
        Me.BLayoutControlItemVydajAutomat.Name = "BLayoutControlItemVydajAutomat"
        Me.BLayoutControlItemVydajAutomat.Size = New System.Drawing.Size(178, 32)
        Me.BLayoutControlItemVydajAutomat.TextVisible = False
        '
        'SimpleLabelItemPolozkaMnozstvo
        '
        Me.SimpleLabelItemPolozkaMnozstvo.Location = New System.Drawing.Point(0, 27)
        Me.SimpleLabelItemPolozkaMnozstvo.Name = "SimpleLabelItemPolozkaMnozstvo"
        Me.SimpleLabelItemPolozkaMnozstvo.Size = New System.Drawing.Size(167, 23)
        resources.ApplyResources(Me.SimpleLabelItemPolozkaMnozstvo, "SimpleLabelItemPolozkaMnozstvo")
        Me.SimpleLabelItemPolozkaMnozstvo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPolozkaMnozstvo.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 50)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(167, 25)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(167, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 75)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(416, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 75)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemDatumVyroby
        '
        Me.BLayoutControlItemDatumVyroby.Control = Me.BDateEditDatumVyroby
        Me.BLayoutControlItemDatumVyroby.Location = New System.Drawing.Point(177, 27)
        Me.BLayoutControlItemDatumVyroby.Name = "BLayoutControlItemDatumVyroby"
        Me.BLayoutControlItemDatumVyroby.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemDatumVyroby.Size = New System.Drawing.Size(239, 24)
        resources.ApplyResources(Me.BLayoutControlItemDatumVyroby, "BLayoutControlItemDatumVyroby")
        Me.BLayoutControlItemDatumVyroby.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemZalletec
        '
        Me.BLayoutControlItemZalletec.Control = Me.BLayoutControl1
        Me.BLayoutControlItemZalletec.Location = New System.Drawing.Point(0, 85)
        Me.BLayoutControlItemZalletec.Name = "BLayoutControlItemZalletec"
        Me.BLayoutControlItemZalletec.Size = New System.Drawing.Size(533, 77)
        Me.BLayoutControlItemZalletec.TextVisible = False
        '
        'BTextEditText4
        '
        Me.BTextEditText4.EnterIndex = 0
        Me.BTextEditText4.EnterStop = False
        Me.BTextEditText4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditText4, "BTextEditText4")
        Me.BTextEditText4.Name = "BTextEditText4"
        Me.BTextEditText4.NoUpAndDown = True
        Me.BTextEditText4.ReadOnlyKeepNormalColors = True
        Me.BTextEditText4.StyleController = Me.BLayoutControlMain
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTextEditText4
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 50)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(50, 20)
        '
        'GridSarze
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridSarze"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditText3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditText2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditText1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditRozoberane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZabite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPovod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUDI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExspiracia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExspiracia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditComboBoxModeSarza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditComboBoxModeSarzaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSarza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemExspiracia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBCalcEditMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPridat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVydajAutomat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPolozkaMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumVyroby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZalletec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditText4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemOK As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditExspiracia As Fw.Win.bDateEdit
    Friend WithEvents BGridLookUpEditComboBoxModeSarza As Fw.Win.bGridLookUpEditComboBoxMode
    Friend WithEvents BGridLookUpEditComboBoxModeSarzaView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemSarza As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemExspiracia As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonPridat As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemPridat As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridZoznam As uPanelGridSarzaPol
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMnozstvo As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemBCalcEditMnozstvo As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonVydajAutomat As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemVydajAutomat As Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnStav As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSarza As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnExspiracia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleLabelItemPolozkaMnozstvo As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTextEditUDI As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemUDI As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumVyroby As Fw.Win.bDateEdit
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemDatumVyroby As Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnUDI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItemZalletec As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRozoberane As Fw.Win.bTextEdit
    Friend WithEvents BTextEditZabite As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPovod As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditText3 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditText2 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditText1 As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditText4 As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
End Class
End Namespace
