<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OnlineAktivacnyKluc
  Inherits ObneDor.Fw.Win.bXtraForm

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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OnlineAktivacnyKluc))
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.BTextEditNazFirmy = New ObneDor.Fw.Win.bTextEdit()
    Me.BSpinEditPocetDni = New ObneDor.Fw.Win.bSpinEdit()
    Me.BSimpleButtonOk = New ObneDor.Fw.Win.bSimpleButton()
    Me.BMemoEditAK = New ObneDor.Fw.Win.bMemoEdit()
    Me.BCheckEditUF = New ObneDor.Fw.Win.bCheckEdit()
    Me.BTextEditHesUzi = New ObneDor.Fw.Win.bTextEdit()
    Me.BTextEditMenoUzi = New ObneDor.Fw.Win.bTextEdit()
    Me.BSpinEditLan = New ObneDor.Fw.Win.bSpinEdit()
    Me.BTextEditIcoICoFirmy = New ObneDor.Fw.Win.bTextEdit()
    Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
    Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
    Me.BSButtonAktivacia = New ObneDor.Fw.Win.bSimpleButton()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItemUF = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.BTextEditNazFirmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BSpinEditPocetDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BMemoEditAK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditUF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditHesUzi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditMenoUzi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BSpinEditLan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditIcoICoFirmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemUF, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BTextEditNazFirmy)
    Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocetDni)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOk)
    Me.BLayoutControl1.Controls.Add(Me.BMemoEditAK)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditUF)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditHesUzi)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditMenoUzi)
    Me.BLayoutControl1.Controls.Add(Me.BSpinEditLan)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditIcoICoFirmy)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
    Me.BLayoutControl1.Controls.Add(Me.BSButtonAktivacia)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlGroup4})
    Me.BLayoutControl1.LayoutVersion = "2"
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(478, 171, 250, 350))
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    '
    'BTextEditNazFirmy
    '
    Me.BTextEditNazFirmy.EnterMoveNextControl = True
    Me.BTextEditNazFirmy.HodnotaAutomatickyPamatat = True
    resources.ApplyResources(Me.BTextEditNazFirmy, "BTextEditNazFirmy")
    Me.BTextEditNazFirmy.Name = "BTextEditNazFirmy"
    Me.BTextEditNazFirmy.NoUpAndDown = True
    Me.BTextEditNazFirmy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazFirmy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BTextEditNazFirmy.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditNazFirmy.Properties.ReadOnly = True
    Me.BTextEditNazFirmy.StyleController = Me.BLayoutControl1
    '
    'BSpinEditPocetDni
    '
    resources.ApplyResources(Me.BSpinEditPocetDni, "BSpinEditPocetDni")
    Me.BSpinEditPocetDni.Name = "BSpinEditPocetDni"
    Me.BSpinEditPocetDni.NoUpAndDown = True
    Me.BSpinEditPocetDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPocetDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BSpinEditPocetDni.Properties.MaxValue = New Decimal(New Integer() {60, 0, 0, 0})
    Me.BSpinEditPocetDni.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
    Me.BSpinEditPocetDni.StyleController = Me.BLayoutControl1
    '
    'BSimpleButtonOk
    '
    resources.ApplyResources(Me.BSimpleButtonOk, "BSimpleButtonOk")
    Me.BSimpleButtonOk.Name = "BSimpleButtonOk"
    Me.BSimpleButtonOk.StyleController = Me.BLayoutControl1
    '
    'BMemoEditAK
    '
    resources.ApplyResources(Me.BMemoEditAK, "BMemoEditAK")
    Me.BMemoEditAK.Name = "BMemoEditAK"
    Me.BMemoEditAK.NoUpAndDown = False
    Me.BMemoEditAK.Properties.ReadOnly = True
    Me.BMemoEditAK.StyleController = Me.BLayoutControl1
    Me.BMemoEditAK.TabStop = False
    '
    'BCheckEditUF
    '
    Me.BCheckEditUF.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditUF, "BCheckEditUF")
    Me.BCheckEditUF.Name = "BCheckEditUF"
    Me.BCheckEditUF.Properties.Caption = resources.GetString("BCheckEditUF.Properties.Caption")
    Me.BCheckEditUF.Properties.ReadOnly = True
    Me.BCheckEditUF.StyleController = Me.BLayoutControl1
    '
    'BTextEditHesUzi
    '
    Me.BTextEditHesUzi.EnterMoveNextControl = True
    Me.BTextEditHesUzi.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTextEditHesUzi, "BTextEditHesUzi")
    Me.BTextEditHesUzi.Name = "BTextEditHesUzi"
    Me.BTextEditHesUzi.NoUpAndDown = True
    Me.BTextEditHesUzi.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditHesUzi.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BTextEditHesUzi.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditHesUzi.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.BTextEditHesUzi.StyleController = Me.BLayoutControl1
    '
    'BTextEditMenoUzi
    '
    Me.BTextEditMenoUzi.EnterMoveNextControl = True
    Me.BTextEditMenoUzi.HodnotaAutomatickyPamatat = True
    resources.ApplyResources(Me.BTextEditMenoUzi, "BTextEditMenoUzi")
    Me.BTextEditMenoUzi.Name = "BTextEditMenoUzi"
    Me.BTextEditMenoUzi.NoUpAndDown = True
    Me.BTextEditMenoUzi.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMenoUzi.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BTextEditMenoUzi.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditMenoUzi.StyleController = Me.BLayoutControl1
    '
    'BSpinEditLan
    '
    resources.ApplyResources(Me.BSpinEditLan, "BSpinEditLan")
    Me.BSpinEditLan.EnterMoveNextControl = True
    Me.BSpinEditLan.Name = "BSpinEditLan"
    Me.BSpinEditLan.NoUpAndDown = True
    Me.BSpinEditLan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.BSpinEditLan.StyleController = Me.BLayoutControl1
    '
    'BTextEditIcoICoFirmy
    '
    Me.BTextEditIcoICoFirmy.EnterMoveNextControl = True
    Me.BTextEditIcoICoFirmy.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTextEditIcoICoFirmy, "BTextEditIcoICoFirmy")
    Me.BTextEditIcoICoFirmy.Name = "BTextEditIcoICoFirmy"
    Me.BTextEditIcoICoFirmy.NoUpAndDown = True
    Me.BTextEditIcoICoFirmy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditIcoICoFirmy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BTextEditIcoICoFirmy.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditIcoICoFirmy.Properties.ReadOnly = True
    Me.BTextEditIcoICoFirmy.StyleController = Me.BLayoutControl1
    '
    'BSimpleButton1
    '
    resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
    Me.BSimpleButton1.Name = "BSimpleButton1"
    Me.BSimpleButton1.StyleController = Me.BLayoutControl1
    Me.BSimpleButton1.TabStop = False
    '
    'BSimpleButtonZrus
    '
    resources.ApplyResources(Me.BSimpleButtonZrus, "BSimpleButtonZrus")
    Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
    Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
    '
    'BSButtonAktivacia
    '
    Me.BSButtonAktivacia.Appearance.Font = CType(resources.GetObject("BSButtonAktivacia.Appearance.Font"), System.Drawing.Font)
    Me.BSButtonAktivacia.Appearance.Options.UseFont = True
    Me.BSButtonAktivacia.Image = My.Resources.Resources.certificate_delay
    Me.BSButtonAktivacia.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
    resources.ApplyResources(Me.BSButtonAktivacia, "BSButtonAktivacia")
    Me.BSButtonAktivacia.Name = "BSButtonAktivacia"
    Me.BSButtonAktivacia.StyleController = Me.BLayoutControl1
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.BSpinEditLan
    resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    Me.LayoutControlItem2.Location = New System.Drawing.Point(149, 30)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(149, 30)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(46, 13)
    '
    'LayoutControlGroup4
    '
    Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
    Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 198)
    Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
    Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup4.Size = New System.Drawing.Size(424, 100)
    resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.BMemoEditAK
    Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(418, 76)
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem3.TextVisible = False
    '
    'LayoutControlGroup1
    '
    resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlGroup2, Me.EmptySpaceItem2, Me.LayoutControlGroup3, Me.LayoutControlItem4, Me.LayoutControlGroup5, Me.EmptySpaceItem7})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(384, 273)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem7
    '
    Me.LayoutControlItem7.Control = Me.BSimpleButtonZrus
    resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
    Me.LayoutControlItem7.Location = New System.Drawing.Point(318, 241)
    Me.LayoutControlItem7.MinSize = New System.Drawing.Size(42, 32)
    Me.LayoutControlItem7.Name = "LayoutControlItem7"
    Me.LayoutControlItem7.Size = New System.Drawing.Size(66, 32)
    Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem7.TextVisible = False
    '
    'LayoutControlGroup2
    '
    resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
    Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.LayoutControlItem10, Me.EmptySpaceItem5})
    Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
    Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup2.Size = New System.Drawing.Size(384, 84)
    '
    'LayoutControlItem8
    '
    Me.LayoutControlItem8.Control = Me.BTextEditHesUzi
    resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
    Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
    Me.LayoutControlItem8.Name = "LayoutControlItem8"
    Me.LayoutControlItem8.Size = New System.Drawing.Size(220, 30)
    Me.LayoutControlItem8.TextSize = New System.Drawing.Size(47, 13)
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.BTextEditMenoUzi
    resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
    Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(220, 30)
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(47, 13)
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(220, 0)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(25, 60)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem10
    '
    Me.LayoutControlItem10.Control = Me.BSimpleButton1
    resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
    Me.LayoutControlItem10.Location = New System.Drawing.Point(245, 28)
    Me.LayoutControlItem10.MinSize = New System.Drawing.Size(42, 32)
    Me.LayoutControlItem10.Name = "LayoutControlItem10"
    Me.LayoutControlItem10.Size = New System.Drawing.Size(133, 32)
    Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem10.TextVisible = False
    '
    'EmptySpaceItem5
    '
    Me.EmptySpaceItem5.AllowHotTrack = False
    Me.EmptySpaceItem5.Location = New System.Drawing.Point(245, 0)
    Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Size = New System.Drawing.Size(133, 28)
    Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 241)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(246, 32)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlGroup3
    '
    Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItemUF, Me.LayoutControlItem1})
    Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 84)
    Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
    Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup3.Size = New System.Drawing.Size(384, 84)
    resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
    '
    'LayoutControlItem12
    '
    Me.LayoutControlItem12.Control = Me.BTextEditIcoICoFirmy
    resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
    Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem12.MinSize = New System.Drawing.Size(166, 30)
    Me.LayoutControlItem12.Name = "LayoutControlItem12"
    Me.LayoutControlItem12.Size = New System.Drawing.Size(188, 30)
    Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem12.TextSize = New System.Drawing.Size(47, 13)
    '
    'LayoutControlItemUF
    '
    Me.LayoutControlItemUF.Control = Me.BCheckEditUF
    Me.LayoutControlItemUF.Location = New System.Drawing.Point(188, 0)
    Me.LayoutControlItemUF.Name = "LayoutControlItemUF"
    Me.LayoutControlItemUF.Size = New System.Drawing.Size(190, 30)
    Me.LayoutControlItemUF.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItemUF.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.BTextEditNazFirmy
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(378, 30)
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(47, 13)
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.BSimpleButtonOk
    Me.LayoutControlItem4.Location = New System.Drawing.Point(246, 241)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(72, 32)
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem4.TextVisible = False
    '
    'LayoutControlGroup5
    '
    Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem6})
    Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 168)
    Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
    Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup5.Size = New System.Drawing.Size(384, 56)
    resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
    '
    'LayoutControlItem11
    '
    Me.LayoutControlItem11.Control = Me.BSButtonAktivacia
    resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
    Me.LayoutControlItem11.Location = New System.Drawing.Point(112, 0)
    Me.LayoutControlItem11.MinSize = New System.Drawing.Size(96, 32)
    Me.LayoutControlItem11.Name = "LayoutControlItem11"
    Me.LayoutControlItem11.Size = New System.Drawing.Size(266, 32)
    Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem11.TextVisible = False
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.BSpinEditPocetDni
    Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem6.Name = "LayoutControlItem6"
    Me.LayoutControlItem6.Size = New System.Drawing.Size(112, 32)
    resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
    Me.LayoutControlItem6.TextSize = New System.Drawing.Size(47, 13)
    '
    'EmptySpaceItem7
    '
    Me.EmptySpaceItem7.AllowHotTrack = False
    Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 224)
    Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
    Me.EmptySpaceItem7.Size = New System.Drawing.Size(384, 17)
    Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
    '
    'OnlineAktivacnyKluc
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "OnlineAktivacnyKluc"
    Me.ShowMdiChildCaptionInParentTitle = True
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.BTextEditNazFirmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BSpinEditPocetDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BMemoEditAK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditUF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditHesUzi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditMenoUzi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BSpinEditLan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditIcoICoFirmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemUF, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
  Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents BSpinEditLan As ObneDor.Fw.Win.bSpinEdit
  Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
  Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents BTextEditHesUzi As ObneDor.Fw.Win.bTextEdit
  Friend WithEvents BTextEditMenoUzi As ObneDor.Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
  Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BSButtonAktivacia As ObneDor.Fw.Win.bSimpleButton
  Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditIcoICoFirmy As ObneDor.Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents BCheckEditUF As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents LayoutControlItemUF As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
  Public WithEvents BMemoEditAK As ObneDor.Fw.Win.bMemoEdit
  Friend WithEvents BSimpleButtonOk As ObneDor.Fw.Win.bSimpleButton
  Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BSpinEditPocetDni As ObneDor.Fw.Win.bSpinEdit
  Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditNazFirmy As ObneDor.Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
