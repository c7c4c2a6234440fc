<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditParametreDokladStlpce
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditParametreDokladStlpce))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEdit1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNaz1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEdit2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNaz2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEdit3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNaz3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEdit4 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNaz4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEdit5 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNaz5 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEdit6 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNaz6 = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNaz1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNaz2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNaz3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNaz4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNaz5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNaz6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz4)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit5)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz5)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit6)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz6)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1099, 156, 557, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEdit1
        '
        Me.BCheckEdit1.EnterIndex = 0
        Me.BCheckEdit1.EnterStop = False
        Me.BCheckEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit1, "BCheckEdit1")
        Me.BCheckEdit1.MenuManager = Me.BarManagerEdit
        Me.BCheckEdit1.Name = "BCheckEdit1"
        Me.BCheckEdit1.Properties.Appearance.Font = CType(resources.GetObject("BCheckEdit1.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.BCheckEdit1.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEdit1.Properties.GlyphAlignment = CType(resources.GetObject("BCheckEdit1.Properties.GlyphAlignment"), DevExpress.Utils.HorzAlignment)
        Me.BCheckEdit1.StyleController = Me.BLayoutControl1
        '
        'BTextEditNaz1
        '
        Me.BTextEditNaz1.EnterIndex = 0
        Me.BTextEditNaz1.EnterMoveNextControl = True
        Me.BTextEditNaz1.EnterStop = False
        Me.BTextEditNaz1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNaz1, "BTextEditNaz1")
        Me.BTextEditNaz1.MenuManager = Me.BarManagerEdit
        Me.BTextEditNaz1.Name = "BTextEditNaz1"
        Me.BTextEditNaz1.NoUpAndDown = True
        Me.BTextEditNaz1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNaz1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNaz1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNaz1.ReadOnlyKeepNormalColors = True
        Me.BTextEditNaz1.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit2
        '
        Me.BCheckEdit2.EnterIndex = 0
        Me.BCheckEdit2.EnterStop = False
        Me.BCheckEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit2, "BCheckEdit2")
        Me.BCheckEdit2.Name = "BCheckEdit2"
        Me.BCheckEdit2.Properties.Appearance.Font = CType(resources.GetObject("BCheckEdit2.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCheckEdit2.Properties.Appearance.Options.UseFont = True
        Me.BCheckEdit2.Properties.Caption = resources.GetString("BCheckEdit2.Properties.Caption")
        Me.BCheckEdit2.Properties.GlyphAlignment = CType(resources.GetObject("BCheckEdit2.Properties.GlyphAlignment"), DevExpress.Utils.HorzAlignment)
        Me.BCheckEdit2.StyleController = Me.BLayoutControl1
        '
        'BTextEditNaz2
        '
        Me.BTextEditNaz2.EnterIndex = 0
        Me.BTextEditNaz2.EnterMoveNextControl = True
        Me.BTextEditNaz2.EnterStop = False
        Me.BTextEditNaz2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNaz2, "BTextEditNaz2")
        Me.BTextEditNaz2.Name = "BTextEditNaz2"
        Me.BTextEditNaz2.NoUpAndDown = True
        Me.BTextEditNaz2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNaz2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNaz2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNaz2.ReadOnlyKeepNormalColors = True
        Me.BTextEditNaz2.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit3
        '
        Me.BCheckEdit3.EnterIndex = 0
        Me.BCheckEdit3.EnterStop = False
        Me.BCheckEdit3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit3, "BCheckEdit3")
        Me.BCheckEdit3.Name = "BCheckEdit3"
        Me.BCheckEdit3.Properties.Appearance.Font = CType(resources.GetObject("BCheckEdit3.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCheckEdit3.Properties.Appearance.Options.UseFont = True
        Me.BCheckEdit3.Properties.Caption = resources.GetString("BCheckEdit3.Properties.Caption")
        Me.BCheckEdit3.Properties.GlyphAlignment = CType(resources.GetObject("BCheckEdit3.Properties.GlyphAlignment"), DevExpress.Utils.HorzAlignment)
        Me.BCheckEdit3.StyleController = Me.BLayoutControl1
        '
        'BTextEditNaz3
        '
        Me.BTextEditNaz3.EnterIndex = 0
        Me.BTextEditNaz3.EnterMoveNextControl = True
        Me.BTextEditNaz3.EnterStop = False
        Me.BTextEditNaz3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNaz3, "BTextEditNaz3")
        Me.BTextEditNaz3.Name = "BTextEditNaz3"
        Me.BTextEditNaz3.NoUpAndDown = True
        Me.BTextEditNaz3.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNaz3.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNaz3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNaz3.ReadOnlyKeepNormalColors = True
        Me.BTextEditNaz3.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit4
        '
        Me.BCheckEdit4.EnterIndex = 0
        Me.BCheckEdit4.EnterStop = False
        Me.BCheckEdit4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit4, "BCheckEdit4")
        Me.BCheckEdit4.Name = "BCheckEdit4"
        Me.BCheckEdit4.Properties.Appearance.Font = CType(resources.GetObject("BCheckEdit4.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCheckEdit4.Properties.Appearance.Options.UseFont = True
        Me.BCheckEdit4.Properties.Caption = resources.GetString("BCheckEdit4.Properties.Caption")
        Me.BCheckEdit4.Properties.GlyphAlignment = CType(resources.GetObject("BCheckEdit4.Properties.GlyphAlignment"), DevExpress.Utils.HorzAlignment)
        Me.BCheckEdit4.StyleController = Me.BLayoutControl1
        '
        'BTextEditNaz4
        '
        Me.BTextEditNaz4.EnterIndex = 0
        Me.BTextEditNaz4.EnterMoveNextControl = True
        Me.BTextEditNaz4.EnterStop = False
        Me.BTextEditNaz4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNaz4, "BTextEditNaz4")
        Me.BTextEditNaz4.Name = "BTextEditNaz4"
        Me.BTextEditNaz4.NoUpAndDown = True
        Me.BTextEditNaz4.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNaz4.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNaz4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNaz4.ReadOnlyKeepNormalColors = True
        Me.BTextEditNaz4.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit5
        '
        Me.BCheckEdit5.EnterIndex = 0
        Me.BCheckEdit5.EnterStop = False
        Me.BCheckEdit5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit5, "BCheckEdit5")
        Me.BCheckEdit5.Name = "BCheckEdit5"
        Me.BCheckEdit5.Properties.Appearance.Font = CType(resources.GetObject("BCheckEdit5.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCheckEdit5.Properties.Appearance.Options.UseFont = True
        Me.BCheckEdit5.Properties.Caption = resources.GetString("BCheckEdit5.Properties.Caption")
        Me.BCheckEdit5.Properties.GlyphAlignment = CType(resources.GetObject("BCheckEdit5.Properties.GlyphAlignment"), DevExpress.Utils.HorzAlignment)
        Me.BCheckEdit5.StyleController = Me.BLayoutControl1
        '
        'BTextEditNaz5
        '
        Me.BTextEditNaz5.EnterIndex = 0
        Me.BTextEditNaz5.EnterMoveNextControl = True
        Me.BTextEditNaz5.EnterStop = False
        Me.BTextEditNaz5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNaz5, "BTextEditNaz5")
        Me.BTextEditNaz5.Name = "BTextEditNaz5"
        Me.BTextEditNaz5.NoUpAndDown = True
        Me.BTextEditNaz5.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNaz5.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNaz5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNaz5.ReadOnlyKeepNormalColors = True
        Me.BTextEditNaz5.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit6
        '
        Me.BCheckEdit6.EnterIndex = 0
        Me.BCheckEdit6.EnterStop = False
        Me.BCheckEdit6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit6, "BCheckEdit6")
        Me.BCheckEdit6.Name = "BCheckEdit6"
        Me.BCheckEdit6.Properties.Appearance.Font = CType(resources.GetObject("BCheckEdit6.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCheckEdit6.Properties.Appearance.Options.UseFont = True
        Me.BCheckEdit6.Properties.Caption = resources.GetString("BCheckEdit6.Properties.Caption")
        Me.BCheckEdit6.Properties.GlyphAlignment = CType(resources.GetObject("BCheckEdit6.Properties.GlyphAlignment"), DevExpress.Utils.HorzAlignment)
        Me.BCheckEdit6.StyleController = Me.BLayoutControl1
        '
        'BTextEditNaz6
        '
        Me.BTextEditNaz6.EnterIndex = 0
        Me.BTextEditNaz6.EnterMoveNextControl = True
        Me.BTextEditNaz6.EnterStop = False
        Me.BTextEditNaz6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNaz6, "BTextEditNaz6")
        Me.BTextEditNaz6.Name = "BTextEditNaz6"
        Me.BTextEditNaz6.NoUpAndDown = True
        Me.BTextEditNaz6.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNaz6.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNaz6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNaz6.ReadOnlyKeepNormalColors = True
        Me.BTextEditNaz6.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.LayoutControlItem24, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(387, 210)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BCheckEdit6
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(49, 30)
        Me.LayoutControlItem23.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BTextEditNaz6
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(49, 168)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(273, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(90, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 198)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(322, 12)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(322, 18)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCheckEdit5
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 138)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(49, 30)
        Me.LayoutControlItem19.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditNaz5
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(49, 138)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(273, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCheckEdit4
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(49, 30)
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditNaz4
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(49, 108)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(273, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEdit3
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(49, 30)
        Me.LayoutControlItem11.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditNaz3
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(49, 78)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(273, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEdit2
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(49, 30)
        Me.LayoutControlItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditNaz2
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(49, 48)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(273, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem2.Control = Me.BCheckEdit1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 18)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(49, 30)
        Me.LayoutControlItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem1.Control = Me.BTextEditNaz1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(49, 18)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(273, 30)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(90, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(322, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(65, 210)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditParametreDokladStlpce
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditParametreDokladStlpce"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNaz1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNaz2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNaz3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNaz4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNaz5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNaz6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNaz1 As Fw.Win.bTextEdit
    Friend WithEvents BCheckEdit1 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEdit2 As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditNaz2 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEdit3 As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditNaz3 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEdit4 As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditNaz4 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEdit5 As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditNaz5 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEdit6 As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditNaz6 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
End Class
