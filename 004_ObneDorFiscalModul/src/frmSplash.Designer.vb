<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSplash
     Inherits System.Windows.Forms.Form

    'Formulár prepíše metódu Dispose, aby vyčistil komponentovú bunku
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

    'Vyžaduje program Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Poznámka: nasledujúca procedúra je vyžadovaná programom Windows Form Designer.
    'Môžete to upraviť pomocou programu Windows Form Designer.  
    'Neupravovujte to pomocou editora kódu.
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
        Me.LabelNadpis.Text = "Fiscal Modul Tordelix TaxIS"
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
        Me.Text = "Fiscal Modul Tordelix TaxIS"
        Me.GroupBoxOkraj.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblOznam As System.Windows.Forms.Label
    Friend WithEvents LabelNadpis As System.Windows.Forms.Label
    Friend WithEvents GroupBoxOkraj As System.Windows.Forms.GroupBox
End Class
