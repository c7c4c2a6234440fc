<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ButtonEditObrazokNahlad
    Inherits bXtraForm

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
        Me.BLayoutControlMain = New bLayoutControl()
        Me.BPictureEditObrazok = New bPictureEdit()
        Me.BLayoutControlGroupRoot = New bLayoutControlGroup()
        Me.BLayoutControlItemObrazok = New bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BPictureEditObrazok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObrazok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BPictureEditObrazok)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(404, 288)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BPictureEditObrazok
        '
        Me.BPictureEditObrazok.Location = New System.Drawing.Point(12, 12)
        Me.BPictureEditObrazok.Name = "BPictureEditObrazok"
        Me.BPictureEditObrazok.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BPictureEditObrazok.Properties.Appearance.Options.UseBackColor = True
        Me.BPictureEditObrazok.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BPictureEditObrazok.Properties.NullText = "Žiadny obrázok"
        Me.BPictureEditObrazok.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.BPictureEditObrazok.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.BPictureEditObrazok.Size = New System.Drawing.Size(380, 264)
        Me.BPictureEditObrazok.StyleController = Me.BLayoutControlMain
        Me.BPictureEditObrazok.TabIndex = 4
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemObrazok})
        Me.BLayoutControlGroupRoot.Name = "BLayoutControlGroupRoot"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(404, 288)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemObrazok
        '
        Me.BLayoutControlItemObrazok.Control = Me.BPictureEditObrazok
        Me.BLayoutControlItemObrazok.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemObrazok.Name = "BLayoutControlItemObrazok"
        Me.BLayoutControlItemObrazok.Size = New System.Drawing.Size(384, 268)
        Me.BLayoutControlItemObrazok.Text = "Náhľad"
        Me.BLayoutControlItemObrazok.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObrazok.TextVisible = False
        '
        'ButtonEditObrazokNahlad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 288)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ButtonEditObrazokNahlad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Náhľad"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BPictureEditObrazok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObrazok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents BPictureEditObrazok As bPictureEdit
    Friend WithEvents BLayoutControlItemObrazok As bLayoutControlItem
End Class
