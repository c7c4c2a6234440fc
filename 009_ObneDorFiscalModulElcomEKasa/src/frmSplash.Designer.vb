<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblOznam = New System.Windows.Forms.Label()
        Me.LabelNadpis = New System.Windows.Forms.Label()
        Me.GroupBoxOkraj = New System.Windows.Forms.GroupBox()
        Me.GroupBoxOkraj.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblOznam
        '
        Me.lblOznam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOznam.Location = New System.Drawing.Point(6, 34)
        Me.lblOznam.Name = "lblOznam"
        Me.lblOznam.Size = New System.Drawing.Size(379, 13)
        Me.lblOznam.TabIndex = 0
        Me.lblOznam.Text = "Štart..."
        '
        'LabelNadpis
        '
        Me.LabelNadpis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNadpis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelNadpis.Location = New System.Drawing.Point(6, 14)
        Me.LabelNadpis.Name = "LabelNadpis"
        Me.LabelNadpis.Size = New System.Drawing.Size(379, 13)
        Me.LabelNadpis.TabIndex = 1
        Me.LabelNadpis.Text = "Fiscal Modul Elcom EFox eKasa"
        '
        'GroupBoxOkraj
        '
        Me.GroupBoxOkraj.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxOkraj.Controls.Add(Me.lblOznam)
        Me.GroupBoxOkraj.Controls.Add(Me.LabelNadpis)
        Me.GroupBoxOkraj.Location = New System.Drawing.Point(3, -3)
        Me.GroupBoxOkraj.Name = "GroupBoxOkraj"
        Me.GroupBoxOkraj.Size = New System.Drawing.Size(394, 56)
        Me.GroupBoxOkraj.TabIndex = 2
        Me.GroupBoxOkraj.TabStop = False
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 55)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBoxOkraj)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSplash"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fiscal Modul Kaso TaxIS"
        Me.GroupBoxOkraj.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblOznam As Label
    Friend WithEvents LabelNadpis As Label
    Friend WithEvents GroupBoxOkraj As GroupBox
End Class
