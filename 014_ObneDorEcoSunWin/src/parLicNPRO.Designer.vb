<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parLicNPRO
    Inherits _parEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parLicNPRO))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.chkLicCrmModSchvalovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLinkLabel1 = New ObneDor.Fw.Win.bLinkLabel()
        Me.BCalcEditPocet = New ObneDor.Fw.Win.bSpinEdit()
        Me.chkLicCrmModVytazovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModSkolenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModZmluvy = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModOOPP = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModProcesy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton11 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSchvalovanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZariad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.chkCrmModulyMailing = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.chkLicCrmModSchvalovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModVytazovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModZmluvy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModOOPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModProcesy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSchvalovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZariad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyMailing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModSchvalovanie)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocet)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModVytazovanie)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModZmluvy)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModOOPP)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModProcesy)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton11)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(674, 153, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'chkLicCrmModSchvalovanie
        '
        Me.chkLicCrmModSchvalovanie.EnterIndex = 0
        Me.chkLicCrmModSchvalovanie.EnterMoveNextControl = True
        Me.chkLicCrmModSchvalovanie.EnterStop = False
        Me.chkLicCrmModSchvalovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModSchvalovanie, "chkLicCrmModSchvalovanie")
        Me.chkLicCrmModSchvalovanie.Name = "chkLicCrmModSchvalovanie"
        Me.chkLicCrmModSchvalovanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkLicCrmModSchvalovanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModSchvalovanie.Properties.Caption = resources.GetString("chkLicCrmModSchvalovanie.Properties.Caption")
        Me.chkLicCrmModSchvalovanie.StyleController = Me.BLayoutControl1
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
        Me.BCalcEditPocet.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditPocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocet.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.BCalcEditPocet.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BCalcEditPocet.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModVytazovanie
        '
        Me.chkLicCrmModVytazovanie.EnterIndex = 0
        Me.chkLicCrmModVytazovanie.EnterMoveNextControl = True
        Me.chkLicCrmModVytazovanie.EnterStop = False
        Me.chkLicCrmModVytazovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModVytazovanie, "chkLicCrmModVytazovanie")
        Me.chkLicCrmModVytazovanie.Name = "chkLicCrmModVytazovanie"
        Me.chkLicCrmModVytazovanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkLicCrmModVytazovanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModVytazovanie.Properties.Caption = resources.GetString("chkLicCrmModVytazovanie.Properties.Caption")
        Me.chkLicCrmModVytazovanie.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModSkolenia
        '
        Me.chkLicCrmModSkolenia.EnterIndex = 0
        Me.chkLicCrmModSkolenia.EnterMoveNextControl = True
        Me.chkLicCrmModSkolenia.EnterStop = False
        Me.chkLicCrmModSkolenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModSkolenia, "chkLicCrmModSkolenia")
        Me.chkLicCrmModSkolenia.Name = "chkLicCrmModSkolenia"
        Me.chkLicCrmModSkolenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkLicCrmModSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModSkolenia.Properties.Caption = resources.GetString("chkLicCrmModSkolenia.Properties.Caption")
        Me.chkLicCrmModSkolenia.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModZmluvy
        '
        Me.chkLicCrmModZmluvy.EnterIndex = 0
        Me.chkLicCrmModZmluvy.EnterMoveNextControl = True
        Me.chkLicCrmModZmluvy.EnterStop = False
        Me.chkLicCrmModZmluvy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModZmluvy, "chkLicCrmModZmluvy")
        Me.chkLicCrmModZmluvy.Name = "chkLicCrmModZmluvy"
        Me.chkLicCrmModZmluvy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkLicCrmModZmluvy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModZmluvy.Properties.Caption = resources.GetString("chkLicCrmModZmluvy.Properties.Caption")
        Me.chkLicCrmModZmluvy.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModOOPP
        '
        Me.chkLicCrmModOOPP.EnterIndex = 0
        Me.chkLicCrmModOOPP.EnterMoveNextControl = True
        Me.chkLicCrmModOOPP.EnterStop = False
        Me.chkLicCrmModOOPP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModOOPP, "chkLicCrmModOOPP")
        Me.chkLicCrmModOOPP.Name = "chkLicCrmModOOPP"
        Me.chkLicCrmModOOPP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkLicCrmModOOPP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModOOPP.Properties.Caption = resources.GetString("chkLicCrmModOOPP.Properties.Caption")
        Me.chkLicCrmModOOPP.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModProcesy
        '
        Me.chkLicCrmModProcesy.EnterIndex = 0
        Me.chkLicCrmModProcesy.EnterMoveNextControl = True
        Me.chkLicCrmModProcesy.EnterStop = False
        Me.chkLicCrmModProcesy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModProcesy, "chkLicCrmModProcesy")
        Me.chkLicCrmModProcesy.Name = "chkLicCrmModProcesy"
        Me.chkLicCrmModProcesy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkLicCrmModProcesy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModProcesy.Properties.Caption = resources.GetString("chkLicCrmModProcesy.Properties.Caption")
        Me.chkLicCrmModProcesy.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton11
        '
        Me.BSimpleButton11.EnterIndex = 0
        Me.BSimpleButton11.EnterMoveNextControl = False
        Me.BSimpleButton11.EnterStop = False
        Me.BSimpleButton11.ImageOptions.Image = My.Resources.Resources.backward_16x16
        resources.ApplyResources(Me.BSimpleButton11, "BSimpleButton11")
        Me.BSimpleButton11.Name = "BSimpleButton11"
        Me.BSimpleButton11.PaintDisabledAsEnabled = False
        Me.BSimpleButton11.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.EmptySpaceItem1, Me.LayoutControlItem15, Me.LayoutControlItemSchvalovanie, Me.EmptySpaceItem4, Me.LayoutControlItem14, Me.LayoutControlItemZariad, Me.chkCrmModulyMailing, Me.LayoutControlItem11, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.LayoutControlItem13})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(627, 444)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLinkLabel1
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 412)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(361, 32)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 32)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(627, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(361, 412)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(266, 32)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItemSchvalovanie
        '
        Me.LayoutControlItemSchvalovanie.Control = Me.chkLicCrmModSchvalovanie
        resources.ApplyResources(Me.LayoutControlItemSchvalovanie, "LayoutControlItemSchvalovanie")
        Me.LayoutControlItemSchvalovanie.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItemSchvalovanie.Name = "LayoutControlItemSchvalovanie"
        Me.LayoutControlItemSchvalovanie.Size = New System.Drawing.Size(627, 30)
        Me.LayoutControlItemSchvalovanie.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemSchvalovanie.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 222)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(627, 190)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditPocet
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(158, 32)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItemZariad
        '
        Me.LayoutControlItemZariad.Control = Me.chkLicCrmModProcesy
        resources.ApplyResources(Me.LayoutControlItemZariad, "LayoutControlItemZariad")
        Me.LayoutControlItemZariad.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItemZariad.Name = "LayoutControlItemZariad"
        Me.LayoutControlItemZariad.Size = New System.Drawing.Size(627, 30)
        Me.LayoutControlItemZariad.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZariad.TextVisible = False
        '
        'chkCrmModulyMailing
        '
        Me.chkCrmModulyMailing.Control = Me.chkLicCrmModZmluvy
        resources.ApplyResources(Me.chkCrmModulyMailing, "chkCrmModulyMailing")
        Me.chkCrmModulyMailing.Location = New System.Drawing.Point(0, 72)
        Me.chkCrmModulyMailing.Name = "chkCrmModulyMailing"
        Me.chkCrmModulyMailing.Size = New System.Drawing.Size(627, 30)
        Me.chkCrmModulyMailing.TextSize = New System.Drawing.Size(0, 0)
        Me.chkCrmModulyMailing.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkLicCrmModOOPP
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 132)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(627, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkLicCrmModVytazovanie
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(627, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(158, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(346, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButton11
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(504, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(123, 32)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(123, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(123, 32)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkLicCrmModSkolenia
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 162)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(627, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'parLicNPRO
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parLicNPRO"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.chkLicCrmModSchvalovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModVytazovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModZmluvy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModOOPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModProcesy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSchvalovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZariad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyMailing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents chkLicCrmModProcesy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemZariad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModOOPP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModZmluvy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkCrmModulyMailing As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModSkolenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModVytazovanie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocet As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLinkLabel1 As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModSchvalovanie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemSchvalovanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButton11 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
