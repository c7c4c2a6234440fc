<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditStat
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditStat))
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.BTextEditCelyNazovEN = New ObneDor.Fw.Win.bTextEdit()
    Me.BTextEditNazovEN = New ObneDor.Fw.Win.bTextEdit()
    Me.BTextEditCelyNazovSK = New ObneDor.Fw.Win.bTextEdit()
    Me.BTextEditNazovSK = New ObneDor.Fw.Win.bTextEdit()
    Me.BTextEditSkratka3Znaky = New ObneDor.Fw.Win.bTextEdit()
    Me.BTextEditSkratka2Znaky = New ObneDor.Fw.Win.bTextEdit()
    Me.BCalcEditPoradie = New ObneDor.Fw.Win.bCalcEdit()
    Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.BTextEditCelyNazovEN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditNazovEN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditCelyNazovSK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditNazovSK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditSkratka3Znaky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditSkratka2Znaky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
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
    Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 220)
    Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(498, 44)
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
    Me.BLayoutControl1.Controls.Add(Me.BTextEditCelyNazovEN)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovEN)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditCelyNazovSK)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovSK)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditSkratka3Znaky)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditSkratka2Znaky)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoradie)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
    Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(997, 152, 450, 400))
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    Me.BLayoutControl1.Size = New System.Drawing.Size(498, 189)
    Me.BLayoutControl1.TabIndex = 9
    Me.BLayoutControl1.Text = "BLayoutControl1"
    '
    'BTextEditCelyNazovEN
    '
    Me.BTextEditCelyNazovEN.EnterIndex = 0
    Me.BTextEditCelyNazovEN.EnterMoveNextControl = True
    Me.BTextEditCelyNazovEN.EnterStop = False
    Me.BTextEditCelyNazovEN.HodnotaAutomatickyPamatat = True
    Me.BTextEditCelyNazovEN.Location = New System.Drawing.Point(107, 132)
    Me.BTextEditCelyNazovEN.MenuManager = Me.BarManagerEdit
    Me.BTextEditCelyNazovEN.Name = "BTextEditCelyNazovEN"
    Me.BTextEditCelyNazovEN.NoUpAndDown = True
    Me.BTextEditCelyNazovEN.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BTextEditCelyNazovEN.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditCelyNazovEN.ReadOnlyKeepNormalColors = True
    Me.BTextEditCelyNazovEN.Size = New System.Drawing.Size(379, 20)
    Me.BTextEditCelyNazovEN.StyleController = Me.BLayoutControl1
    Me.BTextEditCelyNazovEN.TabIndex = 95
    '
    'BTextEditNazovEN
    '
    Me.BTextEditNazovEN.EnterIndex = 0
    Me.BTextEditNazovEN.EnterMoveNextControl = True
    Me.BTextEditNazovEN.EnterStop = False
    Me.BTextEditNazovEN.HodnotaAutomatickyPamatat = True
    Me.BTextEditNazovEN.Location = New System.Drawing.Point(107, 108)
    Me.BTextEditNazovEN.MenuManager = Me.BarManagerEdit
    Me.BTextEditNazovEN.Name = "BTextEditNazovEN"
    Me.BTextEditNazovEN.NoUpAndDown = True
    Me.BTextEditNazovEN.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BTextEditNazovEN.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditNazovEN.ReadOnlyKeepNormalColors = True
    Me.BTextEditNazovEN.Size = New System.Drawing.Size(379, 20)
    Me.BTextEditNazovEN.StyleController = Me.BLayoutControl1
    Me.BTextEditNazovEN.TabIndex = 96
    '
    'BTextEditCelyNazovSK
    '
    Me.BTextEditCelyNazovSK.EnterIndex = 0
    Me.BTextEditCelyNazovSK.EnterMoveNextControl = True
    Me.BTextEditCelyNazovSK.EnterStop = False
    Me.BTextEditCelyNazovSK.HodnotaAutomatickyPamatat = True
    Me.BTextEditCelyNazovSK.Location = New System.Drawing.Point(107, 84)
    Me.BTextEditCelyNazovSK.MenuManager = Me.BarManagerEdit
    Me.BTextEditCelyNazovSK.Name = "BTextEditCelyNazovSK"
    Me.BTextEditCelyNazovSK.NoUpAndDown = True
    Me.BTextEditCelyNazovSK.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BTextEditCelyNazovSK.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditCelyNazovSK.ReadOnlyKeepNormalColors = True
    Me.BTextEditCelyNazovSK.Size = New System.Drawing.Size(379, 20)
    Me.BTextEditCelyNazovSK.StyleController = Me.BLayoutControl1
    Me.BTextEditCelyNazovSK.TabIndex = 95
    '
    'BTextEditNazovSK
    '
    Me.BTextEditNazovSK.EnterIndex = 0
    Me.BTextEditNazovSK.EnterMoveNextControl = True
    Me.BTextEditNazovSK.EnterStop = False
    Me.BTextEditNazovSK.HodnotaAutomatickyPamatat = True
    Me.BTextEditNazovSK.Location = New System.Drawing.Point(107, 60)
    Me.BTextEditNazovSK.MenuManager = Me.BarManagerEdit
    Me.BTextEditNazovSK.Name = "BTextEditNazovSK"
    Me.BTextEditNazovSK.NoUpAndDown = True
    Me.BTextEditNazovSK.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BTextEditNazovSK.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditNazovSK.ReadOnlyKeepNormalColors = True
    Me.BTextEditNazovSK.Size = New System.Drawing.Size(379, 20)
    Me.BTextEditNazovSK.StyleController = Me.BLayoutControl1
    Me.BTextEditNazovSK.TabIndex = 94
    '
    'BTextEditSkratka3Znaky
    '
    Me.BTextEditSkratka3Znaky.EnterIndex = 0
    Me.BTextEditSkratka3Znaky.EnterMoveNextControl = True
    Me.BTextEditSkratka3Znaky.EnterStop = False
    Me.BTextEditSkratka3Znaky.HodnotaAutomatickyPamatat = True
    Me.BTextEditSkratka3Znaky.Location = New System.Drawing.Point(355, 36)
    Me.BTextEditSkratka3Znaky.MenuManager = Me.BarManagerEdit
    Me.BTextEditSkratka3Znaky.Name = "BTextEditSkratka3Znaky"
    Me.BTextEditSkratka3Znaky.NoUpAndDown = True
    Me.BTextEditSkratka3Znaky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BTextEditSkratka3Znaky.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditSkratka3Znaky.ReadOnlyKeepNormalColors = True
    Me.BTextEditSkratka3Znaky.Size = New System.Drawing.Size(131, 20)
    Me.BTextEditSkratka3Znaky.StyleController = Me.BLayoutControl1
    Me.BTextEditSkratka3Znaky.TabIndex = 97
    '
    'BTextEditSkratka2Znaky
    '
    Me.BTextEditSkratka2Znaky.EnterIndex = 0
    Me.BTextEditSkratka2Znaky.EnterMoveNextControl = True
    Me.BTextEditSkratka2Znaky.EnterStop = False
    Me.BTextEditSkratka2Znaky.HodnotaAutomatickyPamatat = True
    Me.BTextEditSkratka2Znaky.Location = New System.Drawing.Point(107, 36)
    Me.BTextEditSkratka2Znaky.MenuManager = Me.BarManagerEdit
    Me.BTextEditSkratka2Znaky.Name = "BTextEditSkratka2Znaky"
    Me.BTextEditSkratka2Znaky.NoUpAndDown = True
    Me.BTextEditSkratka2Znaky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BTextEditSkratka2Znaky.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditSkratka2Znaky.ReadOnlyKeepNormalColors = True
    Me.BTextEditSkratka2Znaky.Size = New System.Drawing.Size(139, 20)
    Me.BTextEditSkratka2Znaky.StyleController = Me.BLayoutControl1
    Me.BTextEditSkratka2Znaky.TabIndex = 94
    '
    'BCalcEditPoradie
    '
    Me.BCalcEditPoradie.EnterIndex = 0
    Me.BCalcEditPoradie.EnterMoveNextControl = True
    Me.BCalcEditPoradie.EnterStop = False
    Me.BCalcEditPoradie.HodnotaAutomatickyPamatat = False
    Me.BCalcEditPoradie.Location = New System.Drawing.Point(355, 12)
    Me.BCalcEditPoradie.MenuManager = Me.BarManagerEdit
    Me.BCalcEditPoradie.Name = "BCalcEditPoradie"
    Me.BCalcEditPoradie.NemenitDisabledColor = False
    Me.BCalcEditPoradie.NezobrazovatKalkulacku = True
    Me.BCalcEditPoradie.NezobrazovatNulu = False
    Me.BCalcEditPoradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BCalcEditPoradie.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditPoradie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPoradie.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditPoradie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPoradie.Properties.Mask.EditMask = "###,###,###.##"
    Me.BCalcEditPoradie.Properties.Precision = 2
    Me.BCalcEditPoradie.Size = New System.Drawing.Size(131, 20)
    Me.BCalcEditPoradie.StyleController = Me.BLayoutControl1
    Me.BCalcEditPoradie.TabIndex = 98
    Me.BCalcEditPoradie.ZobrazovatNulyZaDesCiarkou = False
    '
    'BTextEditKod
    '
    Me.BTextEditKod.EnterIndex = 0
    Me.BTextEditKod.EnterMoveNextControl = True
    Me.BTextEditKod.EnterStop = False
    Me.BTextEditKod.HodnotaAutomatickyPamatat = False
    Me.BTextEditKod.Location = New System.Drawing.Point(107, 12)
    Me.BTextEditKod.Name = "BTextEditKod"
    Me.BTextEditKod.NoUpAndDown = True
    Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditKod.ReadOnlyKeepNormalColors = True
    Me.BTextEditKod.Size = New System.Drawing.Size(139, 20)
    Me.BTextEditKod.StyleController = Me.BLayoutControl1
    Me.BTextEditKod.TabIndex = 29
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem15, Me.EmptySpaceItem1})
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(498, 189)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.BTextEditKod
    Me.LayoutControlItem2.CustomizationFormText = "Kód"
    Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(238, 24)
    Me.LayoutControlItem2.Text = "Číselný kód"
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(90, 13)
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.BCalcEditPoradie
    Me.LayoutControlItem3.CustomizationFormText = "Poradové číslo"
    Me.LayoutControlItem3.Location = New System.Drawing.Point(248, 0)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(230, 24)
    Me.LayoutControlItem3.Text = "Poradové číslo"
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(90, 13)
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.BTextEditSkratka2Znaky
    Me.LayoutControlItem4.CustomizationFormText = "Skratka (2 znaky)"
    Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(238, 24)
    Me.LayoutControlItem4.Text = "Skratka (Intrastat)"
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(90, 13)
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.BTextEditSkratka3Znaky
    Me.LayoutControlItem5.CustomizationFormText = "Skratka (3 znaky)"
    Me.LayoutControlItem5.Location = New System.Drawing.Point(248, 24)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(230, 24)
    Me.LayoutControlItem5.Text = "Skratka (3 znaky)"
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(90, 13)
    '
    'LayoutControlItem7
    '
    Me.LayoutControlItem7.Control = Me.BTextEditNazovSK
    Me.LayoutControlItem7.CustomizationFormText = "Názov (SK)"
    Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 48)
    Me.LayoutControlItem7.Name = "LayoutControlItem7"
    Me.LayoutControlItem7.Size = New System.Drawing.Size(478, 24)
    Me.LayoutControlItem7.Text = "Názov (SK)"
    Me.LayoutControlItem7.TextSize = New System.Drawing.Size(90, 13)
    '
    'LayoutControlItem9
    '
    Me.LayoutControlItem9.Control = Me.BTextEditCelyNazovSK
    Me.LayoutControlItem9.CustomizationFormText = "Celý názov (SK)"
    Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 72)
    Me.LayoutControlItem9.Name = "LayoutControlItem9"
    Me.LayoutControlItem9.Size = New System.Drawing.Size(478, 24)
    Me.LayoutControlItem9.Text = "Celý názov (SK)"
    Me.LayoutControlItem9.TextSize = New System.Drawing.Size(90, 13)
    '
    'LayoutControlItem11
    '
    Me.LayoutControlItem11.Control = Me.BTextEditNazovEN
    Me.LayoutControlItem11.CustomizationFormText = "Názov (EN)"
    Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 96)
    Me.LayoutControlItem11.Name = "LayoutControlItem11"
    Me.LayoutControlItem11.Size = New System.Drawing.Size(478, 24)
    Me.LayoutControlItem11.Text = "Názov (EN)"
    Me.LayoutControlItem11.TextSize = New System.Drawing.Size(90, 13)
    '
    'LayoutControlItem15
    '
    Me.LayoutControlItem15.Control = Me.BTextEditCelyNazovEN
    Me.LayoutControlItem15.CustomizationFormText = "Celý názov (EN)"
    Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 120)
    Me.LayoutControlItem15.Name = "LayoutControlItem15"
    Me.LayoutControlItem15.Size = New System.Drawing.Size(478, 49)
    Me.LayoutControlItem15.Text = "Celý názov (EN)"
    Me.LayoutControlItem15.TextSize = New System.Drawing.Size(90, 13)
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(238, 0)
    Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 48)
    Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.BTextEditKod
    Me.LayoutControlItem1.CustomizationFormText = "Kód"
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(248, 30)
    Me.LayoutControlItem1.Text = "Kód"
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(84, 13)
    '
    'LayoutControlItem16
    '
    Me.LayoutControlItem16.Control = Me.BCalcEditPoradie
    Me.LayoutControlItem16.CustomizationFormText = "Poradové číslo"
    Me.LayoutControlItem16.Location = New System.Drawing.Point(248, 0)
    Me.LayoutControlItem16.Name = "LayoutControlItem16"
    Me.LayoutControlItem16.Size = New System.Drawing.Size(249, 30)
    Me.LayoutControlItem16.Text = "Poradové číslo"
    Me.LayoutControlItem16.TextSize = New System.Drawing.Size(84, 13)
    '
    'LayoutControlItem12
    '
    Me.LayoutControlItem12.Control = Me.BTextEditSkratka2Znaky
    Me.LayoutControlItem12.CustomizationFormText = "Skratka (2 znaky)"
    Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 30)
    Me.LayoutControlItem12.Name = "LayoutControlItem12"
    Me.LayoutControlItem12.Size = New System.Drawing.Size(248, 30)
    Me.LayoutControlItem12.Text = "Skratka (2 znaky)"
    Me.LayoutControlItem12.TextSize = New System.Drawing.Size(84, 13)
    '
    'LayoutControlItem14
    '
    Me.LayoutControlItem14.Control = Me.BTextEditSkratka3Znaky
    Me.LayoutControlItem14.CustomizationFormText = "Skratka (3 znaky)"
    Me.LayoutControlItem14.Location = New System.Drawing.Point(248, 30)
    Me.LayoutControlItem14.Name = "LayoutControlItem14"
    Me.LayoutControlItem14.Size = New System.Drawing.Size(249, 30)
    Me.LayoutControlItem14.Text = "Skratka (3 znaky)"
    Me.LayoutControlItem14.TextSize = New System.Drawing.Size(84, 13)
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.BTextEditNazovSK
    Me.LayoutControlItem6.CustomizationFormText = "Názov (SK)"
    Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 60)
    Me.LayoutControlItem6.Name = "LayoutControlItem3"
    Me.LayoutControlItem6.Size = New System.Drawing.Size(497, 30)
    Me.LayoutControlItem6.Text = "Názov (SK)"
    Me.LayoutControlItem6.TextSize = New System.Drawing.Size(84, 13)
    '
    'LayoutControlItem8
    '
    Me.LayoutControlItem8.Control = Me.BTextEditCelyNazovSK
    Me.LayoutControlItem8.CustomizationFormText = "Celý názov (SK)"
    Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 90)
    Me.LayoutControlItem8.Name = "LayoutControlItem6"
    Me.LayoutControlItem8.Size = New System.Drawing.Size(497, 30)
    Me.LayoutControlItem8.Text = "Celý názov (SK)"
    Me.LayoutControlItem8.TextSize = New System.Drawing.Size(84, 13)
    '
    'LayoutControlItem10
    '
    Me.LayoutControlItem10.Control = Me.BTextEditNazovEN
    Me.LayoutControlItem10.CustomizationFormText = "Názov (EN)"
    Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 120)
    Me.LayoutControlItem10.Name = "LayoutControlItem8"
    Me.LayoutControlItem10.Size = New System.Drawing.Size(497, 30)
    Me.LayoutControlItem10.Text = "Názov (EN)"
    Me.LayoutControlItem10.TextSize = New System.Drawing.Size(84, 13)
    '
    'LayoutControlItem13
    '
    Me.LayoutControlItem13.Control = Me.BTextEditCelyNazovEN
    Me.LayoutControlItem13.CustomizationFormText = "Celý názov (EN)"
    Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 150)
    Me.LayoutControlItem13.Name = "LayoutControlItem10"
    Me.LayoutControlItem13.Size = New System.Drawing.Size(497, 48)
    Me.LayoutControlItem13.Text = "Celý názov (EN)"
    Me.LayoutControlItem13.TextSize = New System.Drawing.Size(84, 13)
    '
    'EditStat
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(498, 264)
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "EditStat"
    Me.Text = "Štát"
    Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
    Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
    CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.BTextEditCelyNazovEN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditNazovEN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditCelyNazovSK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditNazovSK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditSkratka3Znaky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditSkratka2Znaky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
  Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
  Friend WithEvents BTextEditKod As Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
  Friend WithEvents BCalcEditPoradie As Fw.Win.bCalcEdit
  Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditSkratka2Znaky As Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditSkratka3Znaky As Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditNazovSK As Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditCelyNazovSK As Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditNazovEN As Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditCelyNazovEN As Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
