<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VyberSablonaMail
    Inherits ObneDor.Fw.Win.bXtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VyberSablonaMail))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditSablonaMail = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlItemSablonaMail = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSablonaMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSablonaMail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditSablonaMail)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(761, 192, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(347, 92)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(257, 58)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(78, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(175, 58)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(78, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "OK"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemSablonaMail})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(347, 92)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(327, 22)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 46)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(163, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(163, 46)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(82, 26)
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(245, 46)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(82, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLookUpEditSablonaMail
        '
        Me.BLookUpEditSablonaMail.DajLenPrezeranie = False
        Me.BLookUpEditSablonaMail.EditValueObject = Nothing
        Me.BLookUpEditSablonaMail.EnterIndex = 0
        Me.BLookUpEditSablonaMail.EnterStop = False
        Me.BLookUpEditSablonaMail.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditSablonaMail.Location = New System.Drawing.Point(53, 12)
        Me.BLookUpEditSablonaMail.Name = "BLookUpEditSablonaMail"
        Me.BLookUpEditSablonaMail.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSablonaMail.NoUpAndDown = True
        Me.BLookUpEditSablonaMail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSablonaMail.Size = New System.Drawing.Size(282, 20)
        Me.BLookUpEditSablonaMail.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSablonaMail.TabIndex = 7
        Me.BLookUpEditSablonaMail.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemSablonaMail
        '
        Me.BLayoutControlItemSablonaMail.Control = Me.BLookUpEditSablonaMail
        Me.BLayoutControlItemSablonaMail.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemSablonaMail.Name = "BLayoutControlItemSablonaMail"
        Me.BLayoutControlItemSablonaMail.Size = New System.Drawing.Size(327, 24)
        Me.BLayoutControlItemSablonaMail.Text = "Šablóna"
        Me.BLayoutControlItemSablonaMail.TextSize = New System.Drawing.Size(38, 13)
        '
        'VyberSablonaMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(347, 92)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "VyberSablonaMail"
        Me.Text = "Výber šablóny e-mailov"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSablonaMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSablonaMail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSablonaMail As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemSablonaMail As ObneDor.Fw.Win.bLayoutControlItem
End Class
