<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OnlineAktivacia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OnlineAktivacia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLinkLabelOrg = New ObneDor.Fw.Win.bLinkLabel()
        Me.BTextEditDodvod = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEmail = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit1telefon = New ObneDor.Fw.Win.bTextEdit()
        Me.BMemoEditLicencie = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSpinEditLan = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditIcoVlastnikaLicencie = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonAKMail = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditDodvod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1telefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditLicencie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditLan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIcoVlastnikaLicencie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelOrg)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDodvod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEmail)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1telefon)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditLicencie)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditLan)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIcoVlastnikaLicencie)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAKMail)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLinkLabelOrg
        '
        Me.BLinkLabelOrg.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelOrg, "BLinkLabelOrg")
        Me.BLinkLabelOrg.Name = "BLinkLabelOrg"
        '
        'BTextEditDodvod
        '
        Me.BTextEditDodvod.EnterIndex = 0
        Me.BTextEditDodvod.EnterMoveNextControl = True
        Me.BTextEditDodvod.EnterStop = False
        Me.BTextEditDodvod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDodvod, "BTextEditDodvod")
        Me.BTextEditDodvod.Name = "BTextEditDodvod"
        Me.BTextEditDodvod.NoUpAndDown = True
        Me.BTextEditDodvod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDodvod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDodvod.ReadOnlyKeepNormalColors = True
        Me.BTextEditDodvod.StyleController = Me.BLayoutControl1
        '
        'BTextEditEmail
        '
        Me.BTextEditEmail.EnterIndex = 0
        Me.BTextEditEmail.EnterMoveNextControl = True
        Me.BTextEditEmail.EnterStop = False
        Me.BTextEditEmail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEmail, "BTextEditEmail")
        Me.BTextEditEmail.Name = "BTextEditEmail"
        Me.BTextEditEmail.NoUpAndDown = True
        Me.BTextEditEmail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditEmail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEmail.ReadOnlyKeepNormalColors = True
        Me.BTextEditEmail.StyleController = Me.BLayoutControl1
        '
        'BTextEdit1telefon
        '
        Me.BTextEdit1telefon.EnterIndex = 0
        Me.BTextEdit1telefon.EnterMoveNextControl = True
        Me.BTextEdit1telefon.EnterStop = False
        Me.BTextEdit1telefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1telefon, "BTextEdit1telefon")
        Me.BTextEdit1telefon.Name = "BTextEdit1telefon"
        Me.BTextEdit1telefon.NoUpAndDown = True
        Me.BTextEdit1telefon.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdit1telefon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1telefon.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1telefon.StyleController = Me.BLayoutControl1
        '
        'BMemoEditLicencie
        '
        resources.ApplyResources(Me.BMemoEditLicencie, "BMemoEditLicencie")
        Me.BMemoEditLicencie.Name = "BMemoEditLicencie"
        Me.BMemoEditLicencie.NoUpAndDown = False
        Me.BMemoEditLicencie.Properties.ReadOnly = True
        Me.BMemoEditLicencie.StyleController = Me.BLayoutControl1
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
        'BTextEditIcoVlastnikaLicencie
        '
        Me.BTextEditIcoVlastnikaLicencie.EnterIndex = 0
        Me.BTextEditIcoVlastnikaLicencie.EnterMoveNextControl = True
        Me.BTextEditIcoVlastnikaLicencie.EnterStop = False
        Me.BTextEditIcoVlastnikaLicencie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIcoVlastnikaLicencie, "BTextEditIcoVlastnikaLicencie")
        Me.BTextEditIcoVlastnikaLicencie.Name = "BTextEditIcoVlastnikaLicencie"
        Me.BTextEditIcoVlastnikaLicencie.NoUpAndDown = True
        Me.BTextEditIcoVlastnikaLicencie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditIcoVlastnikaLicencie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIcoVlastnikaLicencie.Properties.ReadOnly = True
        Me.BTextEditIcoVlastnikaLicencie.ReadOnlyKeepNormalColors = True
        Me.BTextEditIcoVlastnikaLicencie.StyleController = Me.BLayoutControl1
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
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.ImageOptions.Image = My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.BSimpleButtonZrus, "BSimpleButtonZrus")
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.ImageOptions.Image = My.Resources.Resources.Action_Grant
        resources.ApplyResources(Me.BSimpleButtonKoniec, "BSimpleButtonKoniec")
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonAKMail
        '
        Me.BSimpleButtonAKMail.EnterIndex = 0
        Me.BSimpleButtonAKMail.EnterMoveNextControl = False
        Me.BSimpleButtonAKMail.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonAKMail, "BSimpleButtonAKMail")
        Me.BSimpleButtonAKMail.Name = "BSimpleButtonAKMail"
        Me.BSimpleButtonAKMail.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAKMail.StyleController = Me.BLayoutControl1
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
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(555, 273)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonZrus
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(463, 221)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(42, 32)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(72, 32)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem5, Me.LayoutControlItem10, Me.LayoutControlItem12})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(535, 125)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEdit1telefon
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(251, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditDodvod
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(389, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLinkLabelOrg
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(302, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditEmail
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(251, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(28, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(389, 54)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(122, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditIcoVlastnikaLicencie
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(302, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(209, 30)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(209, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(209, 30)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(101, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(535, 96)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BMemoEditLicencie
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(511, 51)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonKoniec
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(320, 221)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(96, 32)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(143, 32)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonAKMail
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 221)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(230, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(230, 221)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(90, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'OnlineAktivacia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "OnlineAktivacia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditDodvod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1telefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditLicencie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditLan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIcoVlastnikaLicencie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSpinEditLan As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonAKMail As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonKoniec As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BMemoEditLicencie As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDodvod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditEmail As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit1telefon As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLinkLabelOrg As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditIcoVlastnikaLicencie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
