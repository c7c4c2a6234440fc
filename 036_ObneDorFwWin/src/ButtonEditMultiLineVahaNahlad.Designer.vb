<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ButtonEditMultiLineVahaNahlad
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
        Me.LabelControlNahlad = New DevExpress.XtraEditors.LabelControl()
        Me.BLayoutControlGroupRoot = New bLayoutControlGroup()
        Me.BLayoutControlItemNahlad = New bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNahlad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.LabelControlNahlad)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(379, 316)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'LabelControlNahlad
        '
        Me.LabelControlNahlad.AllowHtmlString = True
        Me.LabelControlNahlad.Appearance.Options.UseTextOptions = True
        Me.LabelControlNahlad.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControlNahlad.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControlNahlad.Location = New System.Drawing.Point(12, 12)
        Me.LabelControlNahlad.Name = "LabelControlNahlad"
        Me.LabelControlNahlad.Size = New System.Drawing.Size(355, 292)
        Me.LabelControlNahlad.StyleController = Me.BLayoutControlMain
        Me.LabelControlNahlad.TabIndex = 4
        Me.LabelControlNahlad.Text = "Náhľad pred tlačou..."
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemNahlad})
        Me.BLayoutControlGroupRoot.Name = "BLayoutControlGroupRoot"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(379, 316)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemNahlad
        '
        Me.BLayoutControlItemNahlad.Control = Me.LabelControlNahlad
        Me.BLayoutControlItemNahlad.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNahlad.MinSize = New System.Drawing.Size(14, 17)
        Me.BLayoutControlItemNahlad.Name = "BLayoutControlItemNahlad"
        Me.BLayoutControlItemNahlad.Size = New System.Drawing.Size(359, 296)
        Me.BLayoutControlItemNahlad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemNahlad.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNahlad.TextVisible = False
        '
        'ButtonEditMultiLineVahaNahlad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(379, 316)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ButtonEditMultiLineVahaNahlad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Náhľad"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNahlad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents LabelControlNahlad As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BLayoutControlItemNahlad As bLayoutControlItem
End Class
