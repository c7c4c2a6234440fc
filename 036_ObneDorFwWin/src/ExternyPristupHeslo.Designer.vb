<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExternyPristupHeslo
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExternyPristupHeslo))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditBlokovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditHesUzi = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditMenoUzi = New ObneDor.Fw.Win.bTextEdit()
        Me.BSpinEditLan = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonAktivacia14 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditDovodBlokovania = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditBlokovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHesUzi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMenoUzi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditLan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDovodBlokovania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditBlokovat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHesUzi)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMenoUzi)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditLan)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAktivacia14)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDovodBlokovania)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditBlokovat
        '
        Me.BCheckEditBlokovat.EnterIndex = 0
        Me.BCheckEditBlokovat.EnterStop = False
        Me.BCheckEditBlokovat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditBlokovat, "BCheckEditBlokovat")
        Me.BCheckEditBlokovat.Name = "BCheckEditBlokovat"
        Me.BCheckEditBlokovat.Properties.Caption = resources.GetString("BCheckEditBlokovat.Properties.Caption")
        Me.BCheckEditBlokovat.StyleController = Me.BLayoutControl1
        '
        'BTextEditHesUzi
        '
        Me.BTextEditHesUzi.EnterIndex = 0
        Me.BTextEditHesUzi.EnterMoveNextControl = True
        Me.BTextEditHesUzi.EnterStop = False
        Me.BTextEditHesUzi.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHesUzi, "BTextEditHesUzi")
        Me.BTextEditHesUzi.Name = "BTextEditHesUzi"
        Me.BTextEditHesUzi.NoUpAndDown = True
        EditorButtonImageOptions1.Image = My.Resources.Resources.ShowPassword16
        Me.BTextEditHesUzi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditHesUzi.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditHesUzi.Properties.Buttons1"), CType(resources.GetObject("BTextEditHesUzi.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditHesUzi.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditHesUzi.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditHesUzi.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BTextEditHesUzi.Properties.Buttons6"), resources.GetObject("BTextEditHesUzi.Properties.Buttons7"), CType(resources.GetObject("BTextEditHesUzi.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditHesUzi.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditHesUzi.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.BTextEditHesUzi.StyleController = Me.BLayoutControl1
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.Font = CType(resources.GetObject("BLabelControl1.Appearance.Font"), System.Drawing.Font)
        Me.BLabelControl1.Appearance.Options.UseFont = True
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BTextEditMenoUzi
        '
        Me.BTextEditMenoUzi.EnterIndex = 0
        Me.BTextEditMenoUzi.EnterMoveNextControl = True
        Me.BTextEditMenoUzi.EnterStop = False
        Me.BTextEditMenoUzi.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMenoUzi, "BTextEditMenoUzi")
        Me.BTextEditMenoUzi.Name = "BTextEditMenoUzi"
        Me.BTextEditMenoUzi.NoUpAndDown = True
        Me.BTextEditMenoUzi.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMenoUzi.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMenoUzi.ReadOnlyKeepNormalColors = True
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
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonZrus, "BSimpleButtonZrus")
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonAktivacia14
        '
        Me.BSimpleButtonAktivacia14.EnterIndex = 0
        Me.BSimpleButtonAktivacia14.EnterMoveNextControl = False
        Me.BSimpleButtonAktivacia14.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonAktivacia14, "BSimpleButtonAktivacia14")
        Me.BSimpleButtonAktivacia14.Name = "BSimpleButtonAktivacia14"
        Me.BSimpleButtonAktivacia14.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAktivacia14.StyleController = Me.BLayoutControl1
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem11, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.EmptySpaceItem4, Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.LayoutControlItem3, Me.BLayoutControlItem1, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(348, 191)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonZrus
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(232, 145)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(96, 26)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButtonAktivacia14
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(126, 145)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(106, 26)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 103)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(328, 42)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 145)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(126, 26)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLabelControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(328, 17)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 17)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(328, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditMenoUzi
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(202, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(43, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(202, 27)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(126, 52)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditHesUzi
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(202, 28)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(43, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditBlokovat
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 79)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(79, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(43, 13)
        '
        'BTextEditDovodBlokovania
        '
        Me.BTextEditDovodBlokovania.EnterIndex = 0
        Me.BTextEditDovodBlokovania.EnterMoveNextControl = True
        Me.BTextEditDovodBlokovania.EnterStop = False
        Me.BTextEditDovodBlokovania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDovodBlokovania, "BTextEditDovodBlokovania")
        Me.BTextEditDovodBlokovania.Name = "BTextEditDovodBlokovania"
        Me.BTextEditDovodBlokovania.NoUpAndDown = True
        Me.BTextEditDovodBlokovania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDovodBlokovania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDovodBlokovania.ReadOnlyKeepNormalColors = True
        Me.BTextEditDovodBlokovania.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditDovodBlokovania
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(79, 79)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(249, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(43, 13)
        '
        'ExternyPristupHeslo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ExternyPristupHeslo"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditBlokovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHesUzi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMenoUzi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditLan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDovodBlokovania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BSpinEditLan As bSpinEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BSimpleButtonZrus As bSimpleButton
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BTextEditMenoUzi As bTextEdit
    Friend WithEvents BSimpleButtonAktivacia14 As bSimpleButton
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BLabelControl1 As bLabelControl
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BTextEditHesUzi As bButtonEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCheckEditBlokovat As bCheckEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BTextEditDovodBlokovania As bTextEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
