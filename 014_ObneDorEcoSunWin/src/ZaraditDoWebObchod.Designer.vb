Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZaraditDoWebObchod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZaraditDoWebObchod))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditWebObchody = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckEditWebObchod = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemWebObchod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemWebObchody = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditTyp = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckedComboBoxEditWebObchody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditWebObchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemWebObchod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemWebObchody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditWebObchody)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditWebObchod)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(583, 28, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(485, 120)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCheckedComboBoxEditWebObchody
        '
        Me.BCheckedComboBoxEditWebObchody.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditWebObchody.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditWebObchody.Location = New System.Drawing.Point(58, 35)
        Me.BCheckedComboBoxEditWebObchody.Name = "BCheckedComboBoxEditWebObchody"
        Me.BCheckedComboBoxEditWebObchody.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditWebObchody.NoUpAndDown = False
        Me.BCheckedComboBoxEditWebObchody.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditWebObchody.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditWebObchody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditWebObchody.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditWebObchody.Size = New System.Drawing.Size(415, 20)
        Me.BCheckedComboBoxEditWebObchody.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditWebObchody.TabIndex = 7
        '
        'BCheckEditWebObchod
        '
        Me.BCheckEditWebObchod.EditValue = True
        Me.BCheckEditWebObchod.EnterIndex = 0
        Me.BCheckEditWebObchod.EnterStop = False
        Me.BCheckEditWebObchod.HodnotaAutomatickyPamatat = False
        Me.BCheckEditWebObchod.Location = New System.Drawing.Point(12, 12)
        Me.BCheckEditWebObchod.Name = "BCheckEditWebObchod"
        Me.BCheckEditWebObchod.Properties.Caption = resources.GetString("BCheckEditWebObchod.Properties.Caption")
        Me.BCheckEditWebObchod.Size = New System.Drawing.Size(461, 19)
        Me.BCheckEditWebObchod.StyleController = Me.BLayoutControlMain
        Me.BCheckEditWebObchod.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(381, 86)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(92, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = resources.GetString("BSimpleButtonZrusit.Text")
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = My.Resources.Resources.WebObchod
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(243, 86)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(134, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = resources.GetString("BSimpleButtonOK.Text")
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemWebObchod, Me.BLayoutControlItemWebObchody, Me.BLayoutControlItemTyp})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(485, 120)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 47)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(465, 27)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(231, 74)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(138, 26)
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(369, 74)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(96, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemWebObchod
        '
        Me.BLayoutControlItemWebObchod.Control = Me.BCheckEditWebObchod
        Me.BLayoutControlItemWebObchod.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemWebObchod.Name = "BLayoutControlItemWebObchod"
        Me.BLayoutControlItemWebObchod.Size = New System.Drawing.Size(465, 23)
        Me.BLayoutControlItemWebObchod.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemWebObchod.TextVisible = False
        '
        'BLayoutControlItemWebObchody
        '
        Me.BLayoutControlItemWebObchody.Control = Me.BCheckedComboBoxEditWebObchody
        Me.BLayoutControlItemWebObchody.Location = New System.Drawing.Point(0, 23)
        Me.BLayoutControlItemWebObchody.Name = "BLayoutControlItemWebObchody"
        Me.BLayoutControlItemWebObchody.Size = New System.Drawing.Size(465, 24)
        Me.BLayoutControlItemWebObchody.Text = resources.GetString("BLayoutControlItemWebObchody.Text")
        Me.BLayoutControlItemWebObchody.TextSize = New System.Drawing.Size(43, 13)
        '
        'BCheckEditTyp
        '
        Me.BCheckEditTyp.EnterIndex = 0
        Me.BCheckEditTyp.EnterStop = False
        Me.BCheckEditTyp.HodnotaAutomatickyPamatat = True
        Me.BCheckEditTyp.Location = New System.Drawing.Point(12, 86)
        Me.BCheckEditTyp.Name = "BCheckEditTyp"
        Me.BCheckEditTyp.Properties.Caption = resources.GetString("BCheckEditTyp.Properties.Caption")
        Me.BCheckEditTyp.Size = New System.Drawing.Size(227, 19)
        Me.BCheckEditTyp.StyleController = Me.BLayoutControlMain
        Me.BCheckEditTyp.TabIndex = 8
        Me.BCheckEditTyp.ToolTip = resources.GetString("BCheckEditTyp.ToolTip")
        '
        'BLayoutControlItemTyp
        '
        Me.BLayoutControlItemTyp.Control = Me.BCheckEditTyp
        Me.BLayoutControlItemTyp.Location = New System.Drawing.Point(0, 74)
        Me.BLayoutControlItemTyp.Name = "BLayoutControlItemTyp"
        Me.BLayoutControlItemTyp.Size = New System.Drawing.Size(231, 26)
        Me.BLayoutControlItemTyp.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTyp.TextVisible = False
        '
        'ZaraditDoWebObchod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(485, 120)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ZaraditDoWebObchod"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditWebObchody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditWebObchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemWebObchod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemWebObchody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As bSimpleButton
    Friend WithEvents BSimpleButtonOK As bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As bLayoutControlItem
    Friend WithEvents BCheckEditWebObchod As bCheckEdit
    Friend WithEvents BLayoutControlItemWebObchod As bLayoutControlItem
    Friend WithEvents BLayoutControlItemWebObchody As bLayoutControlItem
    Public WithEvents BCheckedComboBoxEditWebObchody As bCheckedComboBoxEdit
    Friend WithEvents BCheckEditTyp As bCheckEdit
    Friend WithEvents BLayoutControlItemTyp As bLayoutControlItem
End Class
