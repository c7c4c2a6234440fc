<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parLicVtz
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parLicVtz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ComboBoxPocetPouzivatelovVTZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditDruh = New ObneDor.Fw.Win.bTextResource()
        Me.BCheckEditVtzModMerania = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVtzModNedostatky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVtzModPoruchy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditLimitZar = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditVtzModZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditLimit = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditVtzModSkolenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVtzModOrganizacie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLinkLabel1 = New ObneDor.Fw.Win.bLinkLabel()
        Me.BTextEditLicencia = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditVtzModPrehliadky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVtzModRevizneSpravy = New ObneDor.Fw.Win.bCheckEdit()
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
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.ComboBoxPocetPouzivatelovVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVtzModMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVtzModNedostatky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVtzModPoruchy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLimitZar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVtzModZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVtzModSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVtzModOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLicencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVtzModPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVtzModRevizneSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxPocetPouzivatelovVTZ)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruh)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVtzModMerania)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVtzModNedostatky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVtzModPoruchy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLimitZar)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVtzModZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditLimit)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVtzModSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVtzModOrganizacie)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLicencia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVtzModPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVtzModRevizneSpravy)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'ComboBoxPocetPouzivatelovVTZ
        '
        resources.ApplyResources(Me.ComboBoxPocetPouzivatelovVTZ, "ComboBoxPocetPouzivatelovVTZ")
        Me.ComboBoxPocetPouzivatelovVTZ.EnterMoveNextControl = True
        Me.ComboBoxPocetPouzivatelovVTZ.HodnotaAutomatickyPamatat = False
        Me.ComboBoxPocetPouzivatelovVTZ.Name = "ComboBoxPocetPouzivatelovVTZ"
        Me.ComboBoxPocetPouzivatelovVTZ.NoUpAndDown = True
        Me.ComboBoxPocetPouzivatelovVTZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxPocetPouzivatelovVTZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxPocetPouzivatelovVTZ.Properties.NullText = resources.GetString("ComboBoxPocetPouzivatelovVTZ.Properties.NullText")
        Me.ComboBoxPocetPouzivatelovVTZ.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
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
        'BCheckEditVtzModMerania
        '
        Me.BCheckEditVtzModMerania.EnterMoveNextControl = True
        Me.BCheckEditVtzModMerania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVtzModMerania, "BCheckEditVtzModMerania")
        Me.BCheckEditVtzModMerania.Name = "BCheckEditVtzModMerania"
        Me.BCheckEditVtzModMerania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModMerania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVtzModMerania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVtzModMerania.Properties.Caption = resources.GetString("BCheckEditVtzModMerania.Properties.Caption")
        Me.BCheckEditVtzModMerania.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVtzModNedostatky
        '
        Me.BCheckEditVtzModNedostatky.EnterMoveNextControl = True
        Me.BCheckEditVtzModNedostatky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVtzModNedostatky, "BCheckEditVtzModNedostatky")
        Me.BCheckEditVtzModNedostatky.Name = "BCheckEditVtzModNedostatky"
        Me.BCheckEditVtzModNedostatky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModNedostatky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVtzModNedostatky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVtzModNedostatky.Properties.Caption = resources.GetString("BCheckEditVtzModNedostatky.Properties.Caption")
        Me.BCheckEditVtzModNedostatky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVtzModPoruchy
        '
        Me.BCheckEditVtzModPoruchy.EnterMoveNextControl = True
        Me.BCheckEditVtzModPoruchy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVtzModPoruchy, "BCheckEditVtzModPoruchy")
        Me.BCheckEditVtzModPoruchy.Name = "BCheckEditVtzModPoruchy"
        Me.BCheckEditVtzModPoruchy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModPoruchy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVtzModPoruchy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVtzModPoruchy.Properties.Caption = resources.GetString("BCheckEditVtzModPoruchy.Properties.Caption")
        Me.BCheckEditVtzModPoruchy.StyleController = Me.BLayoutControl1
        '
        'BTextEditLimitZar
        '
        Me.BTextEditLimitZar.EnterMoveNextControl = True
        Me.BTextEditLimitZar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLimitZar, "BTextEditLimitZar")
        Me.BTextEditLimitZar.Name = "BTextEditLimitZar"
        Me.BTextEditLimitZar.NoUpAndDown = True
        Me.BTextEditLimitZar.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditLimitZar.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditLimitZar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLimitZar.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditLimitZar.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditLimitZar.Properties.ReadOnly = True
        Me.BTextEditLimitZar.StyleController = Me.BLayoutControl1
        Me.BTextEditLimitZar.TabStop = False
        '
        'BCheckEditVtzModZariadenia
        '
        Me.BCheckEditVtzModZariadenia.EnterMoveNextControl = True
        Me.BCheckEditVtzModZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVtzModZariadenia, "BCheckEditVtzModZariadenia")
        Me.BCheckEditVtzModZariadenia.Name = "BCheckEditVtzModZariadenia"
        Me.BCheckEditVtzModZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVtzModZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVtzModZariadenia.Properties.Caption = resources.GetString("BCheckEditVtzModZariadenia.Properties.Caption")
        Me.BCheckEditVtzModZariadenia.StyleController = Me.BLayoutControl1
        '
        'BCalcEditLimit
        '
        Me.BCalcEditLimit.EnterMoveNextControl = True
        Me.BCalcEditLimit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditLimit, "BCalcEditLimit")
        Me.BCalcEditLimit.Name = "BCalcEditLimit"
        Me.BCalcEditLimit.NoUpAndDown = True
        Me.BCalcEditLimit.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCalcEditLimit.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCalcEditLimit.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditLimit.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BCalcEditLimit.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BCalcEditLimit.Properties.ReadOnly = True
        Me.BCalcEditLimit.StyleController = Me.BLayoutControl1
        Me.BCalcEditLimit.TabStop = False
        '
        'BCheckEditVtzModSkolenia
        '
        Me.BCheckEditVtzModSkolenia.EnterMoveNextControl = True
        Me.BCheckEditVtzModSkolenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVtzModSkolenia, "BCheckEditVtzModSkolenia")
        Me.BCheckEditVtzModSkolenia.Name = "BCheckEditVtzModSkolenia"
        Me.BCheckEditVtzModSkolenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModSkolenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVtzModSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVtzModSkolenia.Properties.Caption = resources.GetString("BCheckEditVtzModSkolenia.Properties.Caption")
        Me.BCheckEditVtzModSkolenia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVtzModOrganizacie
        '
        Me.BCheckEditVtzModOrganizacie.EnterMoveNextControl = True
        Me.BCheckEditVtzModOrganizacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVtzModOrganizacie, "BCheckEditVtzModOrganizacie")
        Me.BCheckEditVtzModOrganizacie.Name = "BCheckEditVtzModOrganizacie"
        Me.BCheckEditVtzModOrganizacie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModOrganizacie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVtzModOrganizacie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVtzModOrganizacie.Properties.Caption = resources.GetString("BCheckEditVtzModOrganizacie.Properties.Caption")
        Me.BCheckEditVtzModOrganizacie.StyleController = Me.BLayoutControl1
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
        Me.BTextEditLicencia.EnterMoveNextControl = True
        Me.BTextEditLicencia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLicencia, "BTextEditLicencia")
        Me.BTextEditLicencia.Name = "BTextEditLicencia"
        Me.BTextEditLicencia.NoUpAndDown = True
        Me.BTextEditLicencia.Properties.Appearance.Font = CType(resources.GetObject("BTextEditLicencia.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditLicencia.Properties.Appearance.Options.UseFont = True
        Me.BTextEditLicencia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditLicencia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditLicencia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLicencia.Properties.ReadOnly = True
        Me.BTextEditLicencia.StyleController = Me.BLayoutControl1
        Me.BTextEditLicencia.TabStop = False
        '
        'BCheckEditVtzModPrehliadky
        '
        Me.BCheckEditVtzModPrehliadky.EnterMoveNextControl = True
        Me.BCheckEditVtzModPrehliadky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVtzModPrehliadky, "BCheckEditVtzModPrehliadky")
        Me.BCheckEditVtzModPrehliadky.Name = "BCheckEditVtzModPrehliadky"
        Me.BCheckEditVtzModPrehliadky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModPrehliadky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVtzModPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVtzModPrehliadky.Properties.Caption = resources.GetString("BCheckEditVtzModPrehliadky.Properties.Caption")
        Me.BCheckEditVtzModPrehliadky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVtzModRevizneSpravy
        '
        Me.BCheckEditVtzModRevizneSpravy.EnterMoveNextControl = True
        Me.BCheckEditVtzModRevizneSpravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVtzModRevizneSpravy, "BCheckEditVtzModRevizneSpravy")
        Me.BCheckEditVtzModRevizneSpravy.Name = "BCheckEditVtzModRevizneSpravy"
        Me.BCheckEditVtzModRevizneSpravy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVtzModRevizneSpravy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVtzModRevizneSpravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVtzModRevizneSpravy.Properties.Caption = resources.GetString("BCheckEditVtzModRevizneSpravy.Properties.Caption")
        Me.BCheckEditVtzModRevizneSpravy.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutControlItem14, Me.EmptySpaceItem8, Me.LayoutControlItem10, Me.LayoutControlItem13, Me.LayoutControlItem11, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem17})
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
        Me.LayoutControlItem8.Control = Me.ComboBoxPocetPouzivatelovVTZ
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
        Me.LayoutControlItem4.Control = Me.BCheckEditVtzModOrganizacie
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(88, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditLimit
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(88, 78)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(158, 30)
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditVtzModZariadenia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(88, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditVtzModPrehliadky
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 138)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(246, 29)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditLimitZar
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(88, 108)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(158, 30)
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Right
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
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(565, 40)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditVtzModPoruchy
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 167)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(246, 29)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCheckEditVtzModMerania
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(246, 78)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditVtzModNedostatky
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(246, 108)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(319, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditVtzModRevizneSpravy
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(246, 138)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(319, 29)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditVtzModSkolenia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(246, 167)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(319, 29)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 196)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(565, 157)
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
        Me.LayoutControlItem9.Control = Me.ComboBoxPocetPouzivatelovVTZ
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(356, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(242, 30)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'parLicVtz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parLicVtz"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.ComboBoxPocetPouzivatelovVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVtzModMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVtzModNedostatky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVtzModPoruchy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLimitZar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVtzModZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVtzModSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVtzModOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLicencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVtzModPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVtzModRevizneSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BCheckEditVtzModRevizneSpravy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVtzModPrehliadky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditLicencia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLinkLabel1 As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVtzModSkolenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditLimit As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditVtzModOrganizacie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditLimitZar As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditVtzModZariadenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditVtzModPoruchy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVtzModMerania As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVtzModNedostatky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditDruh As ObneDor.Fw.Win.bTextResource
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ComboBoxPocetPouzivatelovVTZ As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
End Class
