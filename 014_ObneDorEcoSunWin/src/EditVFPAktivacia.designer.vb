<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVfpAktivacia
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVfpAktivacia))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.UPanelGridEswModuly1 = New ObneDor.EcoSun.Win.uPanelGridEswModuly()
        Me.BCalcEditLan = New Fw.Win.bCalcEdit()
        Me.BSimpleButtonGenerujAK = New Fw.Win.bSimpleButton()
        Me.BMemoEditModuly = New Fw.Win.bMemoEdit()
        Me.BTextEditOrganizacia = New Fw.Win.bTextEdit()
        Me.BTextEditICO = New Fw.Win.bTextEdit()
        Me.BTextEditIdKod = New Fw.Win.bTextEdit()
        Me.BTextEditAktKluc = New Fw.Win.bTextEdit()
        Me.BTextEditDovod = New Fw.Win.bTextEdit()
        Me.BTextEditDisk = New Fw.Win.bTextEdit()
        Me.BTextEditAplikacia = New Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.BTabbedGroup1 = New Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditLan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditModuly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIdKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAktKluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDovod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAplikacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridEswModuly1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditLan)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenerujAK)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditModuly)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditICO)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIdKod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAktKluc)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDovod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDisk)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAplikacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(271, 427, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridEswModuly1
        '
        Me.UPanelGridEswModuly1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridEswModuly1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridEswModuly1.ChangeColumnsDict = Nothing
        Me.UPanelGridEswModuly1.DataObjectType = Nothing
        Me.UPanelGridEswModuly1.DataSource = Nothing
        Me.UPanelGridEswModuly1.DataTypeCollection = Nothing
        Me.UPanelGridEswModuly1.DC_Postfix = ""
        Me.UPanelGridEswModuly1.filteringUIContext = Nothing
        Me.UPanelGridEswModuly1.FormatColumnsDict = Nothing
        Me.UPanelGridEswModuly1.GridID = Nothing
        Me.UPanelGridEswModuly1.GridStatusBar = 0
        Me.UPanelGridEswModuly1.IsLinqDatasource = False
        Me.UPanelGridEswModuly1.jePrezeraciMod = False
        Me.UPanelGridEswModuly1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridEswModuly1, "UPanelGridEswModuly1")
        Me.UPanelGridEswModuly1.MaSumary = False
        Me.UPanelGridEswModuly1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridEswModuly1.Name = "UPanelGridEswModuly1"
        Me.UPanelGridEswModuly1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridEswModuly1.NechcemNacitavatPohlady = False
        Me.UPanelGridEswModuly1.NechcemSpravuFiltrov = False
        Me.UPanelGridEswModuly1.NedavatMesiacDoTextu = False
        Me.UPanelGridEswModuly1.NotSaveRestore = False
        Me.UPanelGridEswModuly1.oAplikaciaData = Nothing
        Me.UPanelGridEswModuly1.oAplikaciaWin = Nothing
        Me.UPanelGridEswModuly1.ObdobiePanelu = Nothing
        Me.UPanelGridEswModuly1.Oid = ""
        Me.UPanelGridEswModuly1.ParentPanel = Nothing
        Me.UPanelGridEswModuly1.PivotForm = Nothing
        Me.UPanelGridEswModuly1.PomObjectType = Nothing
        Me.UPanelGridEswModuly1.PovolDragDropNaPaneli = False
        Me.UPanelGridEswModuly1.PriamaTlac = False
        Me.UPanelGridEswModuly1.QuickSearchEnabled = False
        Me.UPanelGridEswModuly1.RiadkovaEditacia = False
        Me.UPanelGridEswModuly1.RokVisible = False
        Me.UPanelGridEswModuly1.SchovavatTooBar = False
        Me.UPanelGridEswModuly1.SchovavatZalozku = False
        Me.UPanelGridEswModuly1.SpravcaRozlozeni = Nothing
        Me.UPanelGridEswModuly1.StlpcePostFix = Nothing
        Me.UPanelGridEswModuly1.StlpcePostFixPivot = Nothing
        Me.UPanelGridEswModuly1.Uow = Nothing
        Me.UPanelGridEswModuly1.UseQuickSearch = True
        Me.UPanelGridEswModuly1.ZakazKopia = False
        Me.UPanelGridEswModuly1.ZobrazitBarNadpis = True
        '
        'BCalcEditLan
        '
        resources.ApplyResources(Me.BCalcEditLan, "BCalcEditLan")
        Me.BCalcEditLan.EnterIndex = 0
        Me.BCalcEditLan.EnterStop = False
        Me.BCalcEditLan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditLan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditLan.Name = "BCalcEditLan"
        Me.BCalcEditLan.NemenitDisabledColor = False
        Me.BCalcEditLan.NezobrazovatKalkulacku = True
        Me.BCalcEditLan.NezobrazovatNulu = False
        Me.BCalcEditLan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditLan.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditLan.StyleController = Me.BLayoutControl1
        Me.BCalcEditLan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonGenerujAK
        '
        Me.BSimpleButtonGenerujAK.EnterIndex = 0
        Me.BSimpleButtonGenerujAK.EnterMoveNextControl = False
        Me.BSimpleButtonGenerujAK.EnterStop = False
        Me.BSimpleButtonGenerujAK.ImageOptions.Image = My.Resources.Resources.Action_Grant
        resources.ApplyResources(Me.BSimpleButtonGenerujAK, "BSimpleButtonGenerujAK")
        Me.BSimpleButtonGenerujAK.Name = "BSimpleButtonGenerujAK"
        Me.BSimpleButtonGenerujAK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerujAK.StyleController = Me.BLayoutControl1
        '
        'BMemoEditModuly
        '
        resources.ApplyResources(Me.BMemoEditModuly, "BMemoEditModuly")
        Me.BMemoEditModuly.MenuManager = Me.BarManagerEdit
        Me.BMemoEditModuly.Name = "BMemoEditModuly"
        Me.BMemoEditModuly.NoUpAndDown = False
        Me.BMemoEditModuly.StyleController = Me.BLayoutControl1
        '
        'BTextEditOrganizacia
        '
        Me.BTextEditOrganizacia.EnterIndex = 0
        Me.BTextEditOrganizacia.EnterMoveNextControl = True
        Me.BTextEditOrganizacia.EnterStop = False
        Me.BTextEditOrganizacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOrganizacia, "BTextEditOrganizacia")
        Me.BTextEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BTextEditOrganizacia.Name = "BTextEditOrganizacia"
        Me.BTextEditOrganizacia.NoUpAndDown = True
        Me.BTextEditOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOrganizacia.Properties.ReadOnly = True
        Me.BTextEditOrganizacia.ReadOnlyKeepNormalColors = True
        Me.BTextEditOrganizacia.StyleController = Me.BLayoutControl1
        '
        'BTextEditICO
        '
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterMoveNextControl = True
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditICO.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditICO.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditICO.Properties.ReadOnly = True
        Me.BTextEditICO.ReadOnlyKeepNormalColors = True
        Me.BTextEditICO.StyleController = Me.BLayoutControl1
        '
        'BTextEditIdKod
        '
        Me.BTextEditIdKod.EnterIndex = 0
        Me.BTextEditIdKod.EnterMoveNextControl = True
        Me.BTextEditIdKod.EnterStop = False
        Me.BTextEditIdKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIdKod, "BTextEditIdKod")
        Me.BTextEditIdKod.Name = "BTextEditIdKod"
        Me.BTextEditIdKod.NoUpAndDown = True
        Me.BTextEditIdKod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditIdKod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditIdKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIdKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditIdKod.StyleController = Me.BLayoutControl1
        '
        'BTextEditAktKluc
        '
        Me.BTextEditAktKluc.EnterIndex = 0
        Me.BTextEditAktKluc.EnterMoveNextControl = True
        Me.BTextEditAktKluc.EnterStop = False
        Me.BTextEditAktKluc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditAktKluc, "BTextEditAktKluc")
        Me.BTextEditAktKluc.Name = "BTextEditAktKluc"
        Me.BTextEditAktKluc.NoUpAndDown = True
        Me.BTextEditAktKluc.Properties.Appearance.Font = CType(resources.GetObject("BTextEditAktKluc.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditAktKluc.Properties.Appearance.Options.UseFont = True
        Me.BTextEditAktKluc.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditAktKluc.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditAktKluc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditAktKluc.Properties.ReadOnly = True
        Me.BTextEditAktKluc.ReadOnlyKeepNormalColors = True
        Me.BTextEditAktKluc.StyleController = Me.BLayoutControl1
        '
        'BTextEditDovod
        '
        Me.BTextEditDovod.EnterIndex = 0
        Me.BTextEditDovod.EnterMoveNextControl = True
        Me.BTextEditDovod.EnterStop = False
        Me.BTextEditDovod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDovod, "BTextEditDovod")
        Me.BTextEditDovod.Name = "BTextEditDovod"
        Me.BTextEditDovod.NoUpAndDown = True
        Me.BTextEditDovod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDovod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDovod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDovod.ReadOnlyKeepNormalColors = True
        Me.BTextEditDovod.StyleController = Me.BLayoutControl1
        '
        'BTextEditDisk
        '
        Me.BTextEditDisk.EnterIndex = 0
        Me.BTextEditDisk.EnterMoveNextControl = True
        Me.BTextEditDisk.EnterStop = False
        Me.BTextEditDisk.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDisk, "BTextEditDisk")
        Me.BTextEditDisk.Name = "BTextEditDisk"
        Me.BTextEditDisk.NoUpAndDown = True
        Me.BTextEditDisk.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDisk.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDisk.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDisk.Properties.ReadOnly = True
        Me.BTextEditDisk.ReadOnlyKeepNormalColors = True
        Me.BTextEditDisk.StyleController = Me.BLayoutControl1
        '
        'BTextEditAplikacia
        '
        Me.BTextEditAplikacia.EnterIndex = 0
        Me.BTextEditAplikacia.EnterMoveNextControl = True
        Me.BTextEditAplikacia.EnterStop = False
        Me.BTextEditAplikacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditAplikacia, "BTextEditAplikacia")
        Me.BTextEditAplikacia.Name = "BTextEditAplikacia"
        Me.BTextEditAplikacia.NoUpAndDown = True
        Me.BTextEditAplikacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditAplikacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditAplikacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditAplikacia.Properties.ReadOnly = True
        Me.BTextEditAplikacia.ReadOnlyKeepNormalColors = True
        Me.BTextEditAplikacia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(595, 302)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.SelectedTabPageIndex = 0
        Me.BTabbedGroup1.Size = New System.Drawing.Size(575, 282)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.BLayoutControlItem3, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.BLayoutControlItem1, Me.LayoutControlItem5, Me.BLayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem3})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(551, 236)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditOrganizacia
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(395, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditICO
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(395, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(156, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(19, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditDovod
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(161, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(390, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditIdKod
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(314, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditLan
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(314, 34)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(81, 26)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(19, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonGenerujAK
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(395, 34)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(156, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.BTextEditAktKluc
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditAplikacia
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditDisk
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(161, 94)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(125, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(286, 94)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(265, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BMemoEditModuly
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 118)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(551, 118)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(551, 236)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.UPanelGridEswModuly1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(551, 236)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(551, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 84)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(551, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditVfpAktivacia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVfpAktivacia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditLan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditModuly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIdKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAktKluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDovod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAplikacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditOrganizacia As Fw.Win.bTextEdit
    Friend WithEvents BTextEditICO As Fw.Win.bTextEdit
    Friend WithEvents BMemoEditModuly As Fw.Win.bMemoEdit
    Friend WithEvents BTextEditIdKod As Fw.Win.bTextEdit
    Friend WithEvents BTextEditAktKluc As Fw.Win.bTextEdit
    Friend WithEvents BSimpleButtonGenerujAK As Fw.Win.bSimpleButton
    Friend WithEvents BCalcEditLan As Fw.Win.bCalcEdit
    Friend WithEvents BTextEditDovod As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDisk As Fw.Win.bTextEdit
    Friend WithEvents BTextEditAplikacia As Fw.Win.bTextEdit
    Friend WithEvents BTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridEswModuly1 As ObneDor.EcoSun.Win.uPanelGridEswModuly
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
