<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parLicUtz
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parLicUtz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ComboBoxPocetPouzivatelovUTZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditDruh = New ObneDor.Fw.Win.bTextResource()
        Me.BCheckEditUtzModPoruchy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditLimitZar = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditUtzModZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditLimit = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditUtzModOrganizacie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLinkLabel1 = New ObneDor.Fw.Win.bLinkLabel()
        Me.BTextEditLicencia = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditUtzModPrehliadky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.ComboBoxPocetPouzivatelovUTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUtzModPoruchy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLimitZar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUtzModZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUtzModOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLicencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUtzModPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxPocetPouzivatelovUTZ)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruh)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUtzModPoruchy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLimitZar)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUtzModZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditLimit)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUtzModOrganizacie)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLicencia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUtzModPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'ComboBoxPocetPouzivatelovUTZ
        '
        resources.ApplyResources(Me.ComboBoxPocetPouzivatelovUTZ, "ComboBoxPocetPouzivatelovUTZ")
        Me.ComboBoxPocetPouzivatelovUTZ.EnterIndex = 0
        Me.ComboBoxPocetPouzivatelovUTZ.EnterMoveNextControl = True
        Me.ComboBoxPocetPouzivatelovUTZ.EnterStop = False
        Me.ComboBoxPocetPouzivatelovUTZ.HodnotaAutomatickyPamatat = False
        Me.ComboBoxPocetPouzivatelovUTZ.Name = "ComboBoxPocetPouzivatelovUTZ"
        Me.ComboBoxPocetPouzivatelovUTZ.NoUpAndDown = True
        Me.ComboBoxPocetPouzivatelovUTZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxPocetPouzivatelovVTZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxPocetPouzivatelovUTZ.Properties.NullText = resources.GetString("ComboBoxPocetPouzivatelovVTZ.Properties.NullText")
        Me.ComboBoxPocetPouzivatelovUTZ.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BTextEditDruh
        '
        Me.BTextEditDruh.EnterMoveNextControl = True
        Me.BTextEditDruh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruh, "BTextEditDruh")
        Me.BTextEditDruh.Name = "BTextEditDruh"
        Me.BTextEditDruh.Properties.Appearance.Font = CType(resources.GetObject("BTextEditDruh.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditDruh.Properties.Appearance.Options.UseFont = True
        Me.BTextEditDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruh.Properties.ReadOnly = True
        Me.BTextEditDruh.StyleController = Me.BLayoutControl1
        Me.BTextEditDruh.TabStop = False
        '
        'BCheckEditUtzModPoruchy
        '
        Me.BCheckEditUtzModPoruchy.EnterIndex = 0
        Me.BCheckEditUtzModPoruchy.EnterMoveNextControl = True
        Me.BCheckEditUtzModPoruchy.EnterStop = False
        Me.BCheckEditUtzModPoruchy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUtzModPoruchy, "BCheckEditUtzModPoruchy")
        Me.BCheckEditUtzModPoruchy.Name = "BCheckEditUtzModPoruchy"
        Me.BCheckEditUtzModPoruchy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModPoruchy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditUtzModPoruchy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUtzModPoruchy.Properties.Caption = resources.GetString("BCheckEditVtzModPoruchy.Properties.Caption")
        Me.BCheckEditUtzModPoruchy.StyleController = Me.BLayoutControl1
        '
        'BTextEditLimitZar
        '
        Me.BTextEditLimitZar.EnterIndex = 0
        Me.BTextEditLimitZar.EnterMoveNextControl = True
        Me.BTextEditLimitZar.EnterStop = False
        Me.BTextEditLimitZar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLimitZar, "BTextEditLimitZar")
        Me.BTextEditLimitZar.Name = "BTextEditLimitZar"
        Me.BTextEditLimitZar.NoUpAndDown = True
        Me.BTextEditLimitZar.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditLimitZar.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditLimitZar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLimitZar.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditLimitZar.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditLimitZar.Properties.ReadOnly = True
        Me.BTextEditLimitZar.ReadOnlyKeepNormalColors = True
        Me.BTextEditLimitZar.StyleController = Me.BLayoutControl1
        Me.BTextEditLimitZar.TabStop = False
        '
        'BCheckEditUtzModZariadenia
        '
        Me.BCheckEditUtzModZariadenia.EnterIndex = 0
        Me.BCheckEditUtzModZariadenia.EnterMoveNextControl = True
        Me.BCheckEditUtzModZariadenia.EnterStop = False
        Me.BCheckEditUtzModZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUtzModZariadenia, "BCheckEditUtzModZariadenia")
        Me.BCheckEditUtzModZariadenia.Name = "BCheckEditUtzModZariadenia"
        Me.BCheckEditUtzModZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditUtzModZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUtzModZariadenia.Properties.Caption = resources.GetString("BCheckEditVtzModZariadenia.Properties.Caption")
        Me.BCheckEditUtzModZariadenia.StyleController = Me.BLayoutControl1
        '
        'BCalcEditLimit
        '
        Me.BCalcEditLimit.EnterIndex = 0
        Me.BCalcEditLimit.EnterMoveNextControl = True
        Me.BCalcEditLimit.EnterStop = False
        Me.BCalcEditLimit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditLimit, "BCalcEditLimit")
        Me.BCalcEditLimit.Name = "BCalcEditLimit"
        Me.BCalcEditLimit.NoUpAndDown = True
        Me.BCalcEditLimit.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCalcEditLimit.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCalcEditLimit.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditLimit.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BCalcEditLimit.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BCalcEditLimit.Properties.ReadOnly = True
        Me.BCalcEditLimit.ReadOnlyKeepNormalColors = True
        Me.BCalcEditLimit.StyleController = Me.BLayoutControl1
        Me.BCalcEditLimit.TabStop = False
        '
        'BCheckEditUtzModOrganizacie
        '
        Me.BCheckEditUtzModOrganizacie.EnterIndex = 0
        Me.BCheckEditUtzModOrganizacie.EnterMoveNextControl = True
        Me.BCheckEditUtzModOrganizacie.EnterStop = False
        Me.BCheckEditUtzModOrganizacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUtzModOrganizacie, "BCheckEditUtzModOrganizacie")
        Me.BCheckEditUtzModOrganizacie.Name = "BCheckEditUtzModOrganizacie"
        Me.BCheckEditUtzModOrganizacie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModOrganizacie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditUtzModOrganizacie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUtzModOrganizacie.Properties.Caption = resources.GetString("BCheckEditVtzModOrganizacie.Properties.Caption")
        Me.BCheckEditUtzModOrganizacie.StyleController = Me.BLayoutControl1
        '
        'BLinkLabel1
        '
        Me.BLinkLabel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabel1, "BLinkLabel1")
        Me.BLinkLabel1.Name = "BLinkLabel1"
        Me.BLinkLabel1.TabStop = True
        '
        'BTextEditLicencia
        '
        Me.BTextEditLicencia.EnterIndex = 0
        Me.BTextEditLicencia.EnterMoveNextControl = True
        Me.BTextEditLicencia.EnterStop = False
        Me.BTextEditLicencia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLicencia, "BTextEditLicencia")
        Me.BTextEditLicencia.Name = "BTextEditLicencia"
        Me.BTextEditLicencia.NoUpAndDown = True
        Me.BTextEditLicencia.Properties.Appearance.Font = CType(resources.GetObject("BTextEditLicencia.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditLicencia.Properties.Appearance.Options.UseFont = True
        Me.BTextEditLicencia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditLicencia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditLicencia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLicencia.Properties.ReadOnly = True
        Me.BTextEditLicencia.ReadOnlyKeepNormalColors = True
        Me.BTextEditLicencia.StyleController = Me.BLayoutControl1
        Me.BTextEditLicencia.TabStop = False
        '
        'BCheckEditUtzModPrehliadky
        '
        Me.BCheckEditUtzModPrehliadky.EnterIndex = 0
        Me.BCheckEditUtzModPrehliadky.EnterMoveNextControl = True
        Me.BCheckEditUtzModPrehliadky.EnterStop = False
        Me.BCheckEditUtzModPrehliadky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUtzModPrehliadky, "BCheckEditUtzModPrehliadky")
        Me.BCheckEditUtzModPrehliadky.Name = "BCheckEditUtzModPrehliadky"
        Me.BCheckEditUtzModPrehliadky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModPrehliadky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditUtzModPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUtzModPrehliadky.Properties.Caption = resources.GetString("BCheckEditVtzModPrehliadky.Properties.Caption")
        Me.BCheckEditUtzModPrehliadky.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutControlItem14, Me.EmptySpaceItem8, Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.LayoutControlItem17, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(565, 385)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem16, Me.LayoutControlItem18, Me.LayoutControlItem8})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(565, 38)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditLicencia
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(188, 32)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditDruh
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(188, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(180, 32)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(526, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ComboBoxPocetPouzivatelovUTZ
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(368, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(158, 32)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditUtzModOrganizacie
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(88, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditLimit
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(88, 75)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(155, 30)
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditUtzModZariadenia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 105)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(88, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditUtzModPrehliadky
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 135)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(243, 29)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditLimitZar
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(88, 105)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(155, 30)
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLinkLabel1
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 353)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(195, 32)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 38)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(565, 37)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditUtzModPoruchy
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 164)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(243, 29)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 193)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(565, 160)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(195, 353)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(370, 32)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditDruh
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(244, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem8"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(180, 30)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ComboBoxPocetPouzivatelovUTZ
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(356, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(243, 75)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(322, 118)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'parLicUtz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parLicUtz"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.ComboBoxPocetPouzivatelovUTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUtzModPoruchy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLimitZar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUtzModZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUtzModOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLicencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUtzModPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditUtzModPrehliadky As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditLicencia As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLinkLabel1 As Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditLimit As Fw.Win.bTextEdit
    Friend WithEvents BCheckEditUtzModOrganizacie As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditLimitZar As Fw.Win.bTextEdit
    Friend WithEvents BCheckEditUtzModZariadenia As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditUtzModPoruchy As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditDruh As Fw.Win.bTextResource
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents ComboBoxPocetPouzivatelovUTZ As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
End Class
