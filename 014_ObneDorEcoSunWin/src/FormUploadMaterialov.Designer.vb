<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUploadMaterialov
    Inherits ObneDor.Fw.Win.bXtraFormParam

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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditCesta = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemCesta = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCesta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditCesta)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(718, 457, 298, 395)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(348, 82)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BButtonEditCesta
        '
        Me.BButtonEditCesta.EnterIndex = 0
        Me.BButtonEditCesta.EnterStop = False
        Me.BButtonEditCesta.HodnotaAutomatickyPamatat = True
        Me.BButtonEditCesta.Location = New System.Drawing.Point(45, 12)
        Me.BButtonEditCesta.Name = "BButtonEditCesta"
        Me.BButtonEditCesta.NoUpAndDown = True
        Me.BButtonEditCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditCesta.Size = New System.Drawing.Size(291, 20)
        Me.BButtonEditCesta.StyleController = Me.BLayoutControl1
        Me.BButtonEditCesta.TabIndex = 22
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(88, 48)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(86, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOK.TabIndex = 6
        Me.BSimpleButtonOK.Text = "OK"
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.CausesValidation = False
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Action_Close
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(178, 48)
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrus.Size = New System.Drawing.Size(86, 22)
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrus.TabIndex = 7
        Me.BSimpleButtonZrus.Text = "Zrušiť"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem11, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem10, Me.BLayoutControlItemCesta})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(348, 82)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrus
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(166, 36)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(76, 38)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(76, 36)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(256, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(72, 38)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(76, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(180, 12)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemCesta
        '
        Me.BLayoutControlItemCesta.Control = Me.BButtonEditCesta
        Me.BLayoutControlItemCesta.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemCesta.Name = "BLayoutControlItemCesta"
        Me.BLayoutControlItemCesta.Size = New System.Drawing.Size(328, 24)
        Me.BLayoutControlItemCesta.Text = "Cesta"
        Me.BLayoutControlItemCesta.TextSize = New System.Drawing.Size(28, 13)
        '
        'FormUploadMaterialov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(348, 82)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(12)
        Me.Name = "FormUploadMaterialov"
        Me.Text = "Upload materiálov"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCesta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BButtonEditCesta As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemCesta As ObneDor.Fw.Win.bLayoutControlItem

End Class
