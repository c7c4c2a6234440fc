<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parLicFENREVEL
    Inherits _parEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parLicFENREVEL))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditZapozicky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFENREVELModZberFa = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFENREVELModVyrCisla = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFENREVELModVyroba = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFENREVELModIndividualCenn = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLinkLabel1 = New ObneDor.Fw.Win.bLinkLabel()
        Me.BCalcEditPocet = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditLicencia = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditLimit = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditFENREVELModFaktury = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditFENREVELModUctovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZapozicky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFENREVELModZberFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFENREVELModVyrCisla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFENREVELModVyroba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFENREVELModIndividualCenn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLicencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFENREVELModFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFENREVELModUctovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZapozicky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFENREVELModZberFa)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFENREVELModVyrCisla)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFENREVELModVyroba)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFENREVELModIndividualCenn)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLicencia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditLimit)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFENREVELModFaktury)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFENREVELModUctovanie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(567, 42, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditZapozicky
        '
        Me.BCheckEditZapozicky.EnterIndex = 0
        Me.BCheckEditZapozicky.EnterStop = False
        Me.BCheckEditZapozicky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZapozicky, "BCheckEditZapozicky")
        Me.BCheckEditZapozicky.Name = "BCheckEditZapozicky"
        Me.BCheckEditZapozicky.Properties.Caption = resources.GetString("BCheckEditZapozicky.Properties.Caption")
        Me.BCheckEditZapozicky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFENREVELModZberFa
        '
        Me.BCheckEditFENREVELModZberFa.EnterIndex = 0
        Me.BCheckEditFENREVELModZberFa.EnterStop = False
        Me.BCheckEditFENREVELModZberFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFENREVELModZberFa, "BCheckEditFENREVELModZberFa")
        Me.BCheckEditFENREVELModZberFa.Name = "BCheckEditFENREVELModZberFa"
        Me.BCheckEditFENREVELModZberFa.Properties.Caption = resources.GetString("BCheckEditFENREVELModZberFa.Properties.Caption")
        Me.BCheckEditFENREVELModZberFa.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFENREVELModVyrCisla
        '
        Me.BCheckEditFENREVELModVyrCisla.EnterIndex = 0
        Me.BCheckEditFENREVELModVyrCisla.EnterStop = False
        Me.BCheckEditFENREVELModVyrCisla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFENREVELModVyrCisla, "BCheckEditFENREVELModVyrCisla")
        Me.BCheckEditFENREVELModVyrCisla.Name = "BCheckEditFENREVELModVyrCisla"
        Me.BCheckEditFENREVELModVyrCisla.Properties.Caption = resources.GetString("BCheckEditFENREVELModVyrCisla.Properties.Caption")
        Me.BCheckEditFENREVELModVyrCisla.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFENREVELModVyroba
        '
        Me.BCheckEditFENREVELModVyroba.EnterIndex = 0
        Me.BCheckEditFENREVELModVyroba.EnterStop = False
        Me.BCheckEditFENREVELModVyroba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFENREVELModVyroba, "BCheckEditFENREVELModVyroba")
        Me.BCheckEditFENREVELModVyroba.Name = "BCheckEditFENREVELModVyroba"
        Me.BCheckEditFENREVELModVyroba.Properties.Caption = resources.GetString("BCheckEditFENREVELModVyroba.Properties.Caption")
        Me.BCheckEditFENREVELModVyroba.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFENREVELModIndividualCenn
        '
        Me.BCheckEditFENREVELModIndividualCenn.EnterIndex = 0
        Me.BCheckEditFENREVELModIndividualCenn.EnterMoveNextControl = True
        Me.BCheckEditFENREVELModIndividualCenn.EnterStop = False
        Me.BCheckEditFENREVELModIndividualCenn.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFENREVELModIndividualCenn, "BCheckEditFENREVELModIndividualCenn")
        Me.BCheckEditFENREVELModIndividualCenn.Name = "BCheckEditFENREVELModIndividualCenn"
        Me.BCheckEditFENREVELModIndividualCenn.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditFENREVELModIndividualCenn.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditFENREVELModIndividualCenn.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditFENREVELModIndividualCenn.Properties.Caption = resources.GetString("BCheckEditFENREVELModIndividualCenn.Properties.Caption")
        Me.BCheckEditFENREVELModIndividualCenn.StyleController = Me.BLayoutControl1
        '
        'BLinkLabel1
        '
        Me.BLinkLabel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabel1, "BLinkLabel1")
        Me.BLinkLabel1.Name = "BLinkLabel1"
        '
        'BCalcEditPocet
        '
        resources.ApplyResources(Me.BCalcEditPocet, "BCalcEditPocet")
        Me.BCalcEditPocet.EnterMoveNextControl = True
        Me.BCalcEditPocet.Name = "BCalcEditPocet"
        Me.BCalcEditPocet.NoUpAndDown = True
        Me.BCalcEditPocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocet.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.BCalcEditPocet.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BCalcEditPocet.StyleController = Me.BLayoutControl1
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
        'BCalcEditLimit
        '
        resources.ApplyResources(Me.BCalcEditLimit, "BCalcEditLimit")
        Me.BCalcEditLimit.EnterIndex = 0
        Me.BCalcEditLimit.EnterMoveNextControl = True
        Me.BCalcEditLimit.EnterStop = False
        Me.BCalcEditLimit.HodnotaAutomatickyPamatat = False
        Me.BCalcEditLimit.Name = "BCalcEditLimit"
        Me.BCalcEditLimit.NoUpAndDown = True
        Me.BCalcEditLimit.Properties.ReadOnly = True
        Me.BCalcEditLimit.ReadOnlyKeepNormalColors = True
        Me.BCalcEditLimit.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFENREVELModFaktury
        '
        Me.BCheckEditFENREVELModFaktury.EnterIndex = 0
        Me.BCheckEditFENREVELModFaktury.EnterMoveNextControl = True
        Me.BCheckEditFENREVELModFaktury.EnterStop = False
        Me.BCheckEditFENREVELModFaktury.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFENREVELModFaktury, "BCheckEditFENREVELModFaktury")
        Me.BCheckEditFENREVELModFaktury.Name = "BCheckEditFENREVELModFaktury"
        Me.BCheckEditFENREVELModFaktury.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditFENREVELModFaktury.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditFENREVELModFaktury.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditFENREVELModFaktury.Properties.Caption = resources.GetString("BCheckEditFENREVELModFaktury.Properties.Caption")
        Me.BCheckEditFENREVELModFaktury.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFENREVELModUctovanie
        '
        Me.BCheckEditFENREVELModUctovanie.EnterIndex = 0
        Me.BCheckEditFENREVELModUctovanie.EnterStop = False
        Me.BCheckEditFENREVELModUctovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFENREVELModUctovanie, "BCheckEditFENREVELModUctovanie")
        Me.BCheckEditFENREVELModUctovanie.Name = "BCheckEditFENREVELModUctovanie"
        Me.BCheckEditFENREVELModUctovanie.Properties.Caption = resources.GetString("BCheckEditFENREVELModUctovanie.Properties.Caption")
        Me.BCheckEditFENREVELModUctovanie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.LayoutControlItem15, Me.LayoutControlItem8, Me.LayoutControlItem5, Me.BLayoutControlItem1, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem18})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(520, 38)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditLicencia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(275, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditPocet
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(275, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(158, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(433, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(47, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(480, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditFENREVELModFaktury
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(69, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditLimit
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(69, 52)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(176, 30)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(245, 52)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(275, 146)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditFENREVELModIndividualCenn
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(245, 29)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 198)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(520, 90)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 38)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(520, 14)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditFENREVELModVyroba
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(245, 29)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(182, 288)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(338, 32)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditFENREVELModVyrCisla
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 111)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(245, 29)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditFENREVELModZberFa
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 169)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(245, 29)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLinkLabel1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(182, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditFENREVELModUctovanie
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 169)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(245, 29)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditZapozicky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 169)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(245, 29)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'parLicFENREVEL
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parLicFENREVEL"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZapozicky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFENREVELModZberFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFENREVELModVyrCisla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFENREVELModVyroba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFENREVELModIndividualCenn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLicencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFENREVELModFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFENREVELModUctovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditFENREVELModFaktury As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditLimit As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditLicencia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditPocet As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLinkLabel1 As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditFENREVELModIndividualCenn As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditFENREVELModVyroba As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditFENREVELModZberFa As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditFENREVELModVyrCisla As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditFENREVELModUctovanie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZapozicky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
