Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormZmenaGTIN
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
    Me.lcRoot = New ObneDor.Fw.Win.bLayoutControl()
    Me.btnVykonajZmenu = New ObneDor.Fw.Win.bSimpleButton()
    Me.btnZrus = New ObneDor.Fw.Win.bSimpleButton()
    Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
    Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.lcZrus = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.lcVykonajZmenu = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.lcSposobVyberu = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.BImageComboBoxEdit1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
    Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.lcRoot, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.lcRoot.SuspendLayout()
    CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lcZrus, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lcVykonajZmenu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lcSposobVyberu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'lcRoot
    '
    Me.lcRoot.Controls.Add(Me.BImageComboBoxEdit1)
    Me.lcRoot.Controls.Add(Me.btnVykonajZmenu)
    Me.lcRoot.Controls.Add(Me.btnZrus)
    Me.lcRoot.Controls.Add(Me.BLookUpEditTypVyberu)
    Me.lcRoot.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lcRoot.Location = New System.Drawing.Point(0, 0)
    Me.lcRoot.Name = "lcRoot"
    Me.lcRoot.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1019, 105, 650, 400)
    Me.lcRoot.Root = Me.Root
    Me.lcRoot.Size = New System.Drawing.Size(318, 114)
    Me.lcRoot.TabIndex = 0
    Me.lcRoot.Text = "BLayoutControl1"
    '
    'btnVykonajZmenu
    '
    Me.btnVykonajZmenu.EnterIndex = 0
    Me.btnVykonajZmenu.EnterMoveNextControl = False
    Me.btnVykonajZmenu.EnterStop = False
    Me.btnVykonajZmenu.ImageOptions.Image = My.Resources.Resources.apply_16x16
    Me.btnVykonajZmenu.Location = New System.Drawing.Point(110, 80)
    Me.btnVykonajZmenu.Name = "btnVykonajZmenu"
    Me.btnVykonajZmenu.PaintDisabledAsEnabled = False
    Me.btnVykonajZmenu.Size = New System.Drawing.Size(130, 22)
    Me.btnVykonajZmenu.StyleController = Me.lcRoot
    Me.btnVykonajZmenu.TabIndex = 53
    Me.btnVykonajZmenu.Text = "&Vykonať zmenu"
    '
    'btnZrus
    '
    Me.btnZrus.EnterIndex = 0
    Me.btnZrus.EnterMoveNextControl = False
    Me.btnZrus.EnterStop = False
    Me.btnZrus.ImageOptions.Image = My.Resources.Resources.Action_Close
    Me.btnZrus.Location = New System.Drawing.Point(244, 80)
    Me.btnZrus.Name = "btnZrus"
    Me.btnZrus.PaintDisabledAsEnabled = False
    Me.btnZrus.Size = New System.Drawing.Size(62, 22)
    Me.btnZrus.StyleController = Me.lcRoot
    Me.btnZrus.TabIndex = 52
    Me.btnZrus.Text = "&Zrušiť"
    '
    'BLookUpEditTypVyberu
    '
    Me.BLookUpEditTypVyberu.EnterIndex = 0
    Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
    Me.BLookUpEditTypVyberu.EnterStop = False
    Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = True
    Me.BLookUpEditTypVyberu.Location = New System.Drawing.Point(96, 12)
    Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
    Me.BLookUpEditTypVyberu.NoUpAndDown = True
    Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BLookUpEditTypVyberu.Properties.NullText = "-"
    Me.BLookUpEditTypVyberu.Size = New System.Drawing.Size(200, 20)
    Me.BLookUpEditTypVyberu.StyleController = Me.lcRoot
    Me.BLookUpEditTypVyberu.TabIndex = 50
    '
    'Root
    '
    Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.Root.GroupBordersVisible = False
    Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.lcZrus, Me.lcVykonajZmenu, Me.lcSposobVyberu, Me.BLayoutControlItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem5})
    Me.Root.Name = "Root"
    Me.Root.Size = New System.Drawing.Size(318, 114)
    Me.Root.TextVisible = False
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 68)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(98, 26)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'lcZrus
    '
    Me.lcZrus.Control = Me.btnZrus
    Me.lcZrus.Location = New System.Drawing.Point(232, 68)
    Me.lcZrus.Name = "lcZrus"
    Me.lcZrus.Size = New System.Drawing.Size(66, 26)
    Me.lcZrus.TextSize = New System.Drawing.Size(0, 0)
    Me.lcZrus.TextVisible = False
    '
    'lcVykonajZmenu
    '
    Me.lcVykonajZmenu.Control = Me.btnVykonajZmenu
    Me.lcVykonajZmenu.Location = New System.Drawing.Point(98, 68)
    Me.lcVykonajZmenu.Name = "lcVykonajZmenu"
    Me.lcVykonajZmenu.Size = New System.Drawing.Size(134, 26)
    Me.lcVykonajZmenu.TextSize = New System.Drawing.Size(0, 0)
    Me.lcVykonajZmenu.TextVisible = False
    '
    'lcSposobVyberu
    '
    Me.lcSposobVyberu.Control = Me.BLookUpEditTypVyberu
    Me.lcSposobVyberu.CustomizationFormText = "Spôsob výberu"
    Me.lcSposobVyberu.Location = New System.Drawing.Point(0, 0)
    Me.lcSposobVyberu.Name = "lcSposobVyberu"
    Me.lcSposobVyberu.Size = New System.Drawing.Size(288, 24)
    Me.lcSposobVyberu.Text = "Spôsob výberu"
    Me.lcSposobVyberu.TextSize = New System.Drawing.Size(72, 13)
    '
    'EmptySpaceItem5
    '
    Me.EmptySpaceItem5.AllowHotTrack = False
    Me.EmptySpaceItem5.Location = New System.Drawing.Point(288, 0)
    Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 48)
    Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(298, 20)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'BImageComboBoxEdit1
    '
    Me.BImageComboBoxEdit1.EnterIndex = 0
    Me.BImageComboBoxEdit1.EnterStop = False
    Me.BImageComboBoxEdit1.HodnotaAutomatickyPamatat = False
    Me.BImageComboBoxEdit1.Location = New System.Drawing.Point(96, 36)
    Me.BImageComboBoxEdit1.Name = "BImageComboBoxEdit1"
    Me.BImageComboBoxEdit1.NoUpAndDown = True
    Me.BImageComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BImageComboBoxEdit1.Size = New System.Drawing.Size(200, 20)
    Me.BImageComboBoxEdit1.StyleController = Me.lcRoot
    Me.BImageComboBoxEdit1.TabIndex = 54
    '
    'BLayoutControlItem1
    '
    Me.BLayoutControlItem1.Control = Me.BImageComboBoxEdit1
    Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
    Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
    Me.BLayoutControlItem1.Size = New System.Drawing.Size(288, 24)
    Me.BLayoutControlItem1.Text = "Generovať z"
    Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
    '
    'FormZmenaGTIN
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(318, 114)
    Me.Controls.Add(Me.lcRoot)
    Me.Name = "FormZmenaGTIN"
    Me.Text = "Hromadná zmena GTIN"
    CType(Me.lcRoot, System.ComponentModel.ISupportInitialize).EndInit()
    Me.lcRoot.ResumeLayout(False)
    CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lcZrus, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lcVykonajZmenu, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lcSposobVyberu, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents lcRoot As bLayoutControl
  Friend WithEvents Root As bLayoutControlGroup
  Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents btnVykonajZmenu As bSimpleButton
  Friend WithEvents btnZrus As bSimpleButton
  Friend WithEvents lcZrus As bLayoutControlItem
  Friend WithEvents lcVykonajZmenu As bLayoutControlItem
  Friend WithEvents BLookUpEditTypVyberu As ObneDor.Fw.Win.bImageComboBoxEdit
  Friend WithEvents lcSposobVyberu As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents BImageComboBoxEdit1 As ObneDor.Fw.Win.bImageComboBoxEdit
  Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
