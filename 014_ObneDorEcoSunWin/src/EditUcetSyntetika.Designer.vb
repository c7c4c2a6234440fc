Imports ObneDor.Fw.Win
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars.Scheduling
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUcetSyntetika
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUcetSyntetika))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditNazovDE = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazovEN = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.UPanelGridUcetAnalytika = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUcet = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNazovDE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovEN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovDE)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovEN)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTyp)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUcetAnalytika)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUcet)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(514, 162, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditNazovDE
        '
        Me.BTextEditNazovDE.EnterIndex = 0
        Me.BTextEditNazovDE.EnterStop = False
        Me.BTextEditNazovDE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovDE, "BTextEditNazovDE")
        Me.BTextEditNazovDE.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazovDE.Name = "BTextEditNazovDE"
        Me.BTextEditNazovDE.NoUpAndDown = True
        Me.BTextEditNazovDE.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovDE.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazovEN
        '
        Me.BTextEditNazovEN.EnterIndex = 0
        Me.BTextEditNazovEN.EnterStop = False
        Me.BTextEditNazovEN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovEN, "BTextEditNazovEN")
        Me.BTextEditNazovEN.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazovEN.Name = "BTextEditNazovEN"
        Me.BTextEditNazovEN.NoUpAndDown = True
        Me.BTextEditNazovEN.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovEN.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditTyp
        '
        Me.BLookUpEditTyp.EnterIndex = 0
        Me.BLookUpEditTyp.EnterMoveNextControl = True
        Me.BLookUpEditTyp.EnterStop = False
        Me.BLookUpEditTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTyp, "BLookUpEditTyp")
        Me.BLookUpEditTyp.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTyp.Name = "BLookUpEditTyp"
        Me.BLookUpEditTyp.NoUpAndDown = True
        Me.BLookUpEditTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTyp.Properties.NullText = resources.GetString("BLookUpEditTyp.Properties.NullText")
        Me.BLookUpEditTyp.StyleController = Me.BLayoutControl1
        '
        'UPanelGridUcetAnalytika
        '
        Me.UPanelGridUcetAnalytika.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUcetAnalytika.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUcetAnalytika.ChangeColumnsDict = Nothing
        Me.UPanelGridUcetAnalytika.DataObjectType = Nothing
        Me.UPanelGridUcetAnalytika.DataSource = Nothing
        Me.UPanelGridUcetAnalytika.DataTypeCollection = Nothing
        Me.UPanelGridUcetAnalytika.DC_Postfix = ""
        Me.UPanelGridUcetAnalytika.ExportImport = False
        Me.UPanelGridUcetAnalytika.filteringUIContext = Nothing
        Me.UPanelGridUcetAnalytika.FormatColumnsDict = Nothing
        Me.UPanelGridUcetAnalytika.GridID = Nothing
        Me.UPanelGridUcetAnalytika.GridStatusBar = 0
        Me.UPanelGridUcetAnalytika.IsLinqDatasource = False
        Me.UPanelGridUcetAnalytika.jePrezeraciMod = False
        Me.UPanelGridUcetAnalytika.KontrolovatChybneSumare = False
        Me.UPanelGridUcetAnalytika.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUcetAnalytika, "UPanelGridUcetAnalytika")
        Me.UPanelGridUcetAnalytika.MaSumary = False
        Me.UPanelGridUcetAnalytika.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUcetAnalytika.Name = "UPanelGridUcetAnalytika"
        Me.UPanelGridUcetAnalytika.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUcetAnalytika.NechcemNacitavatPohlady = False
        Me.UPanelGridUcetAnalytika.NechcemSpravuFiltrov = False
        Me.UPanelGridUcetAnalytika.NedavatMesiacDoTextu = False
        Me.UPanelGridUcetAnalytika.NotSaveRestore = False
        Me.UPanelGridUcetAnalytika.oAplikaciaData = Nothing
        Me.UPanelGridUcetAnalytika.oAplikaciaWin = Nothing
        Me.UPanelGridUcetAnalytika.ObdobiePanelu = Nothing
        Me.UPanelGridUcetAnalytika.Oid = ""
        Me.UPanelGridUcetAnalytika.oStlpceHelper = Nothing
        Me.UPanelGridUcetAnalytika.ParentPanel = Nothing
        Me.UPanelGridUcetAnalytika.PivotForm = Nothing
        Me.UPanelGridUcetAnalytika.PomObjectType = Nothing
        Me.UPanelGridUcetAnalytika.PovolDragDropNaPaneli = False
        Me.UPanelGridUcetAnalytika.PriamaTlac = False
        Me.UPanelGridUcetAnalytika.QuickSearchEnabled = False
        Me.UPanelGridUcetAnalytika.RiadkovaEditacia = False
        Me.UPanelGridUcetAnalytika.RokVisible = False
        Me.UPanelGridUcetAnalytika.SchovavatTooBar = False
        Me.UPanelGridUcetAnalytika.SchovavatZalozku = False
        Me.UPanelGridUcetAnalytika.SpravcaRozlozeni = Nothing
        Me.UPanelGridUcetAnalytika.StlpcePostFix = Nothing
        Me.UPanelGridUcetAnalytika.StlpcePostFixPivot = Nothing
        Me.UPanelGridUcetAnalytika.Uow = Nothing
        Me.UPanelGridUcetAnalytika.UseQuickSearch = True
        Me.UPanelGridUcetAnalytika.ZakazKopia = False
        Me.UPanelGridUcetAnalytika.ZobrazitBarNadpis = True
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditUcet
        '
        Me.BTextEditUcet.EnterIndex = 0
        Me.BTextEditUcet.EnterMoveNextControl = True
        Me.BTextEditUcet.EnterStop = False
        Me.BTextEditUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUcet, "BTextEditUcet")
        Me.BTextEditUcet.MenuManager = Me.BarManagerEdit
        Me.BTextEditUcet.Name = "BTextEditUcet"
        Me.BTextEditUcet.NoUpAndDown = True
        Me.BTextEditUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUcet.ReadOnlyKeepNormalColors = True
        Me.BTextEditUcet.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(430, 231)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditUcet
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(410, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(46, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(161, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(75, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridUcetAnalytika
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(410, 105)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditTyp
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(236, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(46, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(410, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditNazovEN
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(410, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditNazovDE
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(410, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(46, 13)
        '
        'EditUcetSyntetika
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUcetSyntetika"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNazovDE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovEN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditUcet As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents UPanelGridUcetAnalytika As uPanelGrid
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLookUpEditTyp As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BTextEditNazovEN As bTextEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BTextEditNazovDE As bTextEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
End Class
