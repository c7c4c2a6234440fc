Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewPriemer
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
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
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ViewPriemer))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.XtraTabPage3 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLabel13 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel14 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel20 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel15 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel19 = New ObneDor.Fw.Win.bLabel()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit14 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabel16 = New ObneDor.Fw.Win.bLabel()
        Me.BTextEdit13 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit12 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabel18 = New ObneDor.Fw.Win.bLabel()
        Me.BTextEdit4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabel17 = New ObneDor.Fw.Win.bLabel()
        Me.BTextEdit11 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit5 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit6 = New ObneDor.Fw.Win.bTextEdit()
        Me.XtraTabPage4 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridKvartalneOdmeny1 = New ObneDor.EcoSun.Win.Pam.uPanelGridKvartalneOdmeny()
        Me.Button1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.AktualnyRok = New ObneDor.Fw.Win.bLabel()
        Me.KalendarneDniCelkom2 = New ObneDor.Fw.Win.bTextEdit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KalendarneDniCelkom2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.Button1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1121, 238, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.XtraTabPage3
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage3, Me.XtraTabPage4})
        Me.BXtraTabControl1.TabStop = False
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.BLabel13)
        Me.XtraTabPage3.Controls.Add(Me.BLabel14)
        Me.XtraTabPage3.Controls.Add(Me.BLabel20)
        Me.XtraTabPage3.Controls.Add(Me.BLabel15)
        Me.XtraTabPage3.Controls.Add(Me.BLabel19)
        Me.XtraTabPage3.Controls.Add(Me.BTextEdit1)
        Me.XtraTabPage3.Controls.Add(Me.BTextEdit14)
        Me.XtraTabPage3.Controls.Add(Me.BLabel16)
        Me.XtraTabPage3.Controls.Add(Me.BTextEdit13)
        Me.XtraTabPage3.Controls.Add(Me.BTextEdit3)
        Me.XtraTabPage3.Controls.Add(Me.BTextEdit12)
        Me.XtraTabPage3.Controls.Add(Me.BTextEdit2)
        Me.XtraTabPage3.Controls.Add(Me.BLabel18)
        Me.XtraTabPage3.Controls.Add(Me.BTextEdit4)
        Me.XtraTabPage3.Controls.Add(Me.BLabel17)
        Me.XtraTabPage3.Controls.Add(Me.BTextEdit11)
        Me.XtraTabPage3.Controls.Add(Me.BTextEdit5)
        Me.XtraTabPage3.Controls.Add(Me.BTextEdit6)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.PageVisibleByUser = True
        Me.XtraTabPage3.PageVisibleOnFirstStart = True
        Me.XtraTabPage3.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage3, "XtraTabPage3")
        Me.XtraTabPage3.Visibility = True
        '
        'BLabel13
        '
        resources.ApplyResources(Me.BLabel13, "BLabel13")
        Me.BLabel13.Name = "BLabel13"
        '
        'BLabel14
        '
        resources.ApplyResources(Me.BLabel14, "BLabel14")
        Me.BLabel14.Name = "BLabel14"
        '
        'BLabel20
        '
        resources.ApplyResources(Me.BLabel20, "BLabel20")
        Me.BLabel20.Name = "BLabel20"
        '
        'BLabel15
        '
        resources.ApplyResources(Me.BLabel15, "BLabel15")
        Me.BLabel15.Name = "BLabel15"
        '
        'BLabel19
        '
        resources.ApplyResources(Me.BLabel19, "BLabel19")
        Me.BLabel19.Name = "BLabel19"
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        '
        'BTextEdit14
        '
        Me.BTextEdit14.EnterIndex = 0
        Me.BTextEdit14.EnterMoveNextControl = True
        Me.BTextEdit14.EnterStop = False
        Me.BTextEdit14.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit14, "BTextEdit14")
        Me.BTextEdit14.Name = "BTextEdit14"
        Me.BTextEdit14.NoUpAndDown = True
        Me.BTextEdit14.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit14.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit14.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit14.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit14.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit14.Properties.DisplayFormat.FormatString = "n4"
        Me.BTextEdit14.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEdit14.Properties.ReadOnly = True
        Me.BTextEdit14.ReadOnlyKeepNormalColors = True
        '
        'BLabel16
        '
        resources.ApplyResources(Me.BLabel16, "BLabel16")
        Me.BLabel16.Name = "BLabel16"
        '
        'BTextEdit13
        '
        Me.BTextEdit13.EnterIndex = 0
        Me.BTextEdit13.EnterMoveNextControl = True
        Me.BTextEdit13.EnterStop = False
        Me.BTextEdit13.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit13, "BTextEdit13")
        Me.BTextEdit13.Name = "BTextEdit13"
        Me.BTextEdit13.NoUpAndDown = True
        Me.BTextEdit13.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit13.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit13.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit13.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit13.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit13.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEdit13.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEdit13.Properties.ReadOnly = True
        Me.BTextEdit13.ReadOnlyKeepNormalColors = True
        '
        'BTextEdit3
        '
        Me.BTextEdit3.EnterIndex = 0
        Me.BTextEdit3.EnterMoveNextControl = True
        Me.BTextEdit3.EnterStop = False
        Me.BTextEdit3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit3, "BTextEdit3")
        Me.BTextEdit3.Name = "BTextEdit3"
        Me.BTextEdit3.NoUpAndDown = True
        Me.BTextEdit3.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit3.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit3.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit3.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEdit3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEdit3.Properties.ReadOnly = True
        Me.BTextEdit3.ReadOnlyKeepNormalColors = True
        '
        'BTextEdit12
        '
        Me.BTextEdit12.EnterIndex = 0
        Me.BTextEdit12.EnterMoveNextControl = True
        Me.BTextEdit12.EnterStop = False
        Me.BTextEdit12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit12, "BTextEdit12")
        Me.BTextEdit12.Name = "BTextEdit12"
        Me.BTextEdit12.NoUpAndDown = True
        Me.BTextEdit12.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit12.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit12.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit12.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit12.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit12.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEdit12.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEdit12.Properties.ReadOnly = True
        Me.BTextEdit12.ReadOnlyKeepNormalColors = True
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterMoveNextControl = True
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit2.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEdit2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEdit2.Properties.ReadOnly = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        '
        'BLabel18
        '
        resources.ApplyResources(Me.BLabel18, "BLabel18")
        Me.BLabel18.Name = "BLabel18"
        '
        'BTextEdit4
        '
        Me.BTextEdit4.EnterIndex = 0
        Me.BTextEdit4.EnterMoveNextControl = True
        Me.BTextEdit4.EnterStop = False
        Me.BTextEdit4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit4, "BTextEdit4")
        Me.BTextEdit4.Name = "BTextEdit4"
        Me.BTextEdit4.NoUpAndDown = True
        Me.BTextEdit4.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit4.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit4.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit4.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEdit4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEdit4.Properties.ReadOnly = True
        Me.BTextEdit4.ReadOnlyKeepNormalColors = True
        '
        'BLabel17
        '
        resources.ApplyResources(Me.BLabel17, "BLabel17")
        Me.BLabel17.Name = "BLabel17"
        '
        'BTextEdit11
        '
        Me.BTextEdit11.EnterIndex = 0
        Me.BTextEdit11.EnterMoveNextControl = True
        Me.BTextEdit11.EnterStop = False
        Me.BTextEdit11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit11, "BTextEdit11")
        Me.BTextEdit11.Name = "BTextEdit11"
        Me.BTextEdit11.NoUpAndDown = True
        Me.BTextEdit11.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit11.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit11.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit11.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit11.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEdit11.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEdit11.Properties.ReadOnly = True
        Me.BTextEdit11.ReadOnlyKeepNormalColors = True
        '
        'BTextEdit5
        '
        Me.BTextEdit5.EnterIndex = 0
        Me.BTextEdit5.EnterMoveNextControl = True
        Me.BTextEdit5.EnterStop = False
        Me.BTextEdit5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit5, "BTextEdit5")
        Me.BTextEdit5.Name = "BTextEdit5"
        Me.BTextEdit5.NoUpAndDown = True
        Me.BTextEdit5.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit5.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit5.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit5.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEdit5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEdit5.Properties.ReadOnly = True
        Me.BTextEdit5.ReadOnlyKeepNormalColors = True
        '
        'BTextEdit6
        '
        Me.BTextEdit6.EnterIndex = 0
        Me.BTextEdit6.EnterMoveNextControl = True
        Me.BTextEdit6.EnterStop = False
        Me.BTextEdit6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit6, "BTextEdit6")
        Me.BTextEdit6.Name = "BTextEdit6"
        Me.BTextEdit6.NoUpAndDown = True
        Me.BTextEdit6.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEdit6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEdit6.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit6.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit6.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEdit6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEdit6.Properties.ReadOnly = True
        Me.BTextEdit6.ReadOnlyKeepNormalColors = True
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.UPanelGridKvartalneOdmeny1)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.PageVisibleByUser = True
        Me.XtraTabPage4.PageVisibleOnFirstStart = True
        Me.XtraTabPage4.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage4, "XtraTabPage4")
        Me.XtraTabPage4.Visibility = True
        '
        'UPanelGridKvartalneOdmeny1
        '
        Me.UPanelGridKvartalneOdmeny1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKvartalneOdmeny1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKvartalneOdmeny1.ChangeColumnsDict = Nothing
        Me.UPanelGridKvartalneOdmeny1.DataObjectType = Nothing
        Me.UPanelGridKvartalneOdmeny1.DataSource = Nothing
        Me.UPanelGridKvartalneOdmeny1.DataTypeCollection = Nothing
        Me.UPanelGridKvartalneOdmeny1.DC_Postfix = ""
        resources.ApplyResources(Me.UPanelGridKvartalneOdmeny1, "UPanelGridKvartalneOdmeny1")
        Me.UPanelGridKvartalneOdmeny1.filteringUIContext = Nothing
        Me.UPanelGridKvartalneOdmeny1.FormatColumnsDict = Nothing
        Me.UPanelGridKvartalneOdmeny1.GridID = Nothing
        Me.UPanelGridKvartalneOdmeny1.GridStatusBar = CType(0, Short)
        Me.UPanelGridKvartalneOdmeny1.IsLinqDatasource = False
        Me.UPanelGridKvartalneOdmeny1.jePrezeraciMod = False
        Me.UPanelGridKvartalneOdmeny1.LinqIFSource = Nothing
        Me.UPanelGridKvartalneOdmeny1.MaSumary = False
        Me.UPanelGridKvartalneOdmeny1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKvartalneOdmeny1.Name = "UPanelGridKvartalneOdmeny1"
        Me.UPanelGridKvartalneOdmeny1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKvartalneOdmeny1.NechcemNacitavatPohlady = False
        Me.UPanelGridKvartalneOdmeny1.NechcemSpravuFiltrov = False
        Me.UPanelGridKvartalneOdmeny1.NotSaveRestore = False
        Me.UPanelGridKvartalneOdmeny1.oAplikaciaData = Nothing
        Me.UPanelGridKvartalneOdmeny1.oAplikaciaWin = Nothing
        Me.UPanelGridKvartalneOdmeny1.ObdobiePanelu = Nothing
        Me.UPanelGridKvartalneOdmeny1.ParentPanel = Nothing
        Me.UPanelGridKvartalneOdmeny1.PivotForm = Nothing
        Me.UPanelGridKvartalneOdmeny1.PovolDragDropNaPaneli = False
        Me.UPanelGridKvartalneOdmeny1.PriamaTlac = False
        Me.UPanelGridKvartalneOdmeny1.QuickSearchEnabled = False
        Me.UPanelGridKvartalneOdmeny1.RiadkovaEditacia = False
        Me.UPanelGridKvartalneOdmeny1.RokVisible = False
        Me.UPanelGridKvartalneOdmeny1.SchovavatTooBar = False
        Me.UPanelGridKvartalneOdmeny1.SchovavatZalozku = False
        Me.UPanelGridKvartalneOdmeny1.SpravcaRozlozeni = Nothing
        Me.UPanelGridKvartalneOdmeny1.StlpcePostFix = Nothing
        Me.UPanelGridKvartalneOdmeny1.StlpcePostFixPivot = Nothing
        Me.UPanelGridKvartalneOdmeny1.Uow = Nothing
        Me.UPanelGridKvartalneOdmeny1.UseQuickSearch = True
        Me.UPanelGridKvartalneOdmeny1.ZakazKopia = False
        Me.UPanelGridKvartalneOdmeny1.ZobrazitBarNadpis = True
        '
        'Button1
        '
        Me.Button1.EnterIndex = 0
        Me.Button1.EnterMoveNextControl = False
        Me.Button1.EnterStop = False
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.PaintDisabledAsEnabled = False
        Me.Button1.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem14, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(620, 386)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.Button1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(261, 340)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(92, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 340)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(261, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(353, 340)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(267, 32)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem14, "EmptySpaceItem14")
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 372)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(620, 14)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BXtraTabControl1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(620, 340)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'AktualnyRok
        '
        resources.ApplyResources(Me.AktualnyRok, "AktualnyRok")
        Me.AktualnyRok.Name = "AktualnyRok"
        '
        'KalendarneDniCelkom2
        '
        Me.KalendarneDniCelkom2.EnterIndex = 0
        Me.KalendarneDniCelkom2.EnterMoveNextControl = True
        Me.KalendarneDniCelkom2.EnterStop = False
        Me.KalendarneDniCelkom2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.KalendarneDniCelkom2, "KalendarneDniCelkom2")
        Me.KalendarneDniCelkom2.Name = "KalendarneDniCelkom2"
        Me.KalendarneDniCelkom2.NoUpAndDown = True
        Me.KalendarneDniCelkom2.Properties.Appearance.BackColor = CType(resources.GetObject("KalendarneDniCelkom2.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.KalendarneDniCelkom2.Properties.Appearance.Options.UseBackColor = True
        Me.KalendarneDniCelkom2.Properties.Appearance.Options.UseTextOptions = True
        Me.KalendarneDniCelkom2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("KalendarneDniCelkom2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.KalendarneDniCelkom2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.KalendarneDniCelkom2.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.KalendarneDniCelkom2.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom2.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.KalendarneDniCelkom2.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom2.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.KalendarneDniCelkom2.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KalendarneDniCelkom2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.KalendarneDniCelkom2.Properties.DisplayFormat.FormatString = "n2"
        Me.KalendarneDniCelkom2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.KalendarneDniCelkom2.ReadOnlyKeepNormalColors = True
        Me.KalendarneDniCelkom2.StyleController = Me.BLayoutControl1
        '
        'ViewPriemer
        '
        Me.AcceptButton = Me.Button1
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Glow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ViewPriemer"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage3.PerformLayout()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KalendarneDniCelkom2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents Button1 As Fw.Win.bSimpleButton
    Friend WithEvents AktualnyRok As Fw.Win.bLabel
    Friend WithEvents KalendarneDniCelkom2 As Fw.Win.bTextEdit
    Friend WithEvents BTextEdit11 As Fw.Win.bTextEdit
    Friend WithEvents BTextEdit6 As Fw.Win.bTextEdit
    Friend WithEvents BTextEdit5 As Fw.Win.bTextEdit
    Friend WithEvents BTextEdit4 As Fw.Win.bTextEdit
    Friend WithEvents BTextEdit3 As Fw.Win.bTextEdit
    Friend WithEvents BTextEdit2 As Fw.Win.bTextEdit
    Friend WithEvents BLabel16 As Fw.Win.bLabel
    Friend WithEvents BLabel15 As Fw.Win.bLabel
    Friend WithEvents BLabel14 As Fw.Win.bLabel
    Friend WithEvents BTextEdit1 As Fw.Win.bTextEdit
    Friend WithEvents BLabel20 As Fw.Win.bLabel
    Friend WithEvents BLabel19 As Fw.Win.bLabel
    Friend WithEvents BTextEdit14 As Fw.Win.bTextEdit
    Friend WithEvents BTextEdit13 As Fw.Win.bTextEdit
    Friend WithEvents BTextEdit12 As Fw.Win.bTextEdit
    Friend WithEvents BLabel18 As Fw.Win.bLabel
    Friend WithEvents BLabel17 As Fw.Win.bLabel
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents XtraTabPage3 As Fw.Win.bXtraTabPage
    Friend WithEvents XtraTabPage4 As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridKvartalneOdmeny1 As ObneDor.EcoSun.Win.Pam.uPanelGridKvartalneOdmeny
    Friend WithEvents BLabel13 As Fw.Win.bLabel
End Class
End Namespace
