Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditDanovePriznanieDSN
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieDSN))
        Me.XtraTabControlStrany = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPageStrana1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControlStrana1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PictureBoxStrana1 = New System.Windows.Forms.PictureBox()
        Me.XtraTabPageStrana2 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControlStrana2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PictureBoxStrana2 = New System.Windows.Forms.PictureBox()
        Me.XtraTabPageStrana3 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControlStrana3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PictureBoxStrana3 = New System.Windows.Forms.PictureBox()
        Me.XtraTabPageStrana4 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControlStrana4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PictureBoxStrana4 = New System.Windows.Forms.PictureBox()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControlStrany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControlStrany.SuspendLayout()
        Me.XtraTabPageStrana1.SuspendLayout()
        Me.XtraScrollableControlStrana1.SuspendLayout()
        CType(Me.PictureBoxStrana1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageStrana2.SuspendLayout()
        Me.XtraScrollableControlStrana2.SuspendLayout()
        CType(Me.PictureBoxStrana2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageStrana3.SuspendLayout()
        Me.XtraScrollableControlStrana3.SuspendLayout()
        CType(Me.PictureBoxStrana3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageStrana4.SuspendLayout()
        Me.XtraScrollableControlStrana4.SuspendLayout()
        CType(Me.PictureBoxStrana4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControlStrany
        '
        Me.XtraTabControlStrany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControlStrany.Location = New System.Drawing.Point(0, 51)
        Me.XtraTabControlStrany.Name = "XtraTabControlStrany"
        Me.XtraTabControlStrany.SelectedTabPage = Me.XtraTabPageStrana1
        Me.XtraTabControlStrany.Size = New System.Drawing.Size(884, 666)
        Me.XtraTabControlStrany.TabIndex = 0
        Me.XtraTabControlStrany.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageStrana1, Me.XtraTabPageStrana2, Me.XtraTabPageStrana3, Me.XtraTabPageStrana4})
        '
        'XtraTabPageStrana1
        '
        Me.XtraTabPageStrana1.Controls.Add(Me.XtraScrollableControlStrana1)
        Me.XtraTabPageStrana1.Name = "XtraTabPageStrana1"
        Me.XtraTabPageStrana1.Size = New System.Drawing.Size(882, 641)
        Me.XtraTabPageStrana1.Text = "Strana 1"
        '
        'XtraScrollableControlStrana1
        '
        Me.XtraScrollableControlStrana1.Appearance.BackColor = System.Drawing.SystemColors.ControlDark
        Me.XtraScrollableControlStrana1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControlStrana1.AutoScrollMinSize = New System.Drawing.Size(596, 842)
        Me.XtraScrollableControlStrana1.Controls.Add(Me.PictureBoxStrana1)
        Me.XtraScrollableControlStrana1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControlStrana1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControlStrana1.Name = "XtraScrollableControlStrana1"
        Me.XtraScrollableControlStrana1.Size = New System.Drawing.Size(882, 641)
        Me.XtraScrollableControlStrana1.TabIndex = 0
        '
        'PictureBoxStrana1
        '
        Me.PictureBoxStrana1.Image = CType(resources.GetObject("PictureBoxStrana1.Image"), System.Drawing.Image)
        Me.PictureBoxStrana1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxStrana1.Name = "PictureBoxStrana1"
        Me.PictureBoxStrana1.Size = New System.Drawing.Size(596, 842)
        Me.PictureBoxStrana1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxStrana1.TabIndex = 0
        Me.PictureBoxStrana1.TabStop = False
        '
        'XtraTabPageStrana2
        '
        Me.XtraTabPageStrana2.Controls.Add(Me.XtraScrollableControlStrana2)
        Me.XtraTabPageStrana2.Name = "XtraTabPageStrana2"
        Me.XtraTabPageStrana2.Size = New System.Drawing.Size(882, 641)
        Me.XtraTabPageStrana2.Text = "Strana 2"
        '
        'XtraScrollableControlStrana2
        '
        Me.XtraScrollableControlStrana2.Appearance.BackColor = System.Drawing.SystemColors.ControlDark
        Me.XtraScrollableControlStrana2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControlStrana2.AutoScrollMinSize = New System.Drawing.Size(596, 842)
        Me.XtraScrollableControlStrana2.Controls.Add(Me.PictureBoxStrana2)
        Me.XtraScrollableControlStrana2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControlStrana2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControlStrana2.Name = "XtraScrollableControlStrana2"
        Me.XtraScrollableControlStrana2.Size = New System.Drawing.Size(882, 641)
        Me.XtraScrollableControlStrana2.TabIndex = 0
        '
        'PictureBoxStrana2
        '
        Me.PictureBoxStrana2.Image = CType(resources.GetObject("PictureBoxStrana2.Image"), System.Drawing.Image)
        Me.PictureBoxStrana2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxStrana2.Name = "PictureBoxStrana2"
        Me.PictureBoxStrana2.Size = New System.Drawing.Size(596, 842)
        Me.PictureBoxStrana2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxStrana2.TabIndex = 0
        Me.PictureBoxStrana2.TabStop = False
        '
        'XtraTabPageStrana3
        '
        Me.XtraTabPageStrana3.Controls.Add(Me.XtraScrollableControlStrana3)
        Me.XtraTabPageStrana3.Name = "XtraTabPageStrana3"
        Me.XtraTabPageStrana3.Size = New System.Drawing.Size(882, 641)
        Me.XtraTabPageStrana3.Text = "Strana 3"
        '
        'XtraScrollableControlStrana3
        '
        Me.XtraScrollableControlStrana3.Appearance.BackColor = System.Drawing.SystemColors.ControlDark
        Me.XtraScrollableControlStrana3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControlStrana3.AutoScrollMinSize = New System.Drawing.Size(596, 842)
        Me.XtraScrollableControlStrana3.Controls.Add(Me.PictureBoxStrana3)
        Me.XtraScrollableControlStrana3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControlStrana3.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControlStrana3.Name = "XtraScrollableControlStrana3"
        Me.XtraScrollableControlStrana3.Size = New System.Drawing.Size(882, 641)
        Me.XtraScrollableControlStrana3.TabIndex = 0
        '
        'PictureBoxStrana3
        '
        Me.PictureBoxStrana3.Image = CType(resources.GetObject("PictureBoxStrana3.Image"), System.Drawing.Image)
        Me.PictureBoxStrana3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxStrana3.Name = "PictureBoxStrana3"
        Me.PictureBoxStrana3.Size = New System.Drawing.Size(596, 842)
        Me.PictureBoxStrana3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxStrana3.TabIndex = 0
        Me.PictureBoxStrana3.TabStop = False
        '
        'XtraTabPageStrana4
        '
        Me.XtraTabPageStrana4.Controls.Add(Me.XtraScrollableControlStrana4)
        Me.XtraTabPageStrana4.Name = "XtraTabPageStrana4"
        Me.XtraTabPageStrana4.Size = New System.Drawing.Size(882, 641)
        Me.XtraTabPageStrana4.Text = "Strana 4"
        '
        'XtraScrollableControlStrana4
        '
        Me.XtraScrollableControlStrana4.Appearance.BackColor = System.Drawing.SystemColors.ControlDark
        Me.XtraScrollableControlStrana4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControlStrana4.AutoScrollMinSize = New System.Drawing.Size(596, 842)
        Me.XtraScrollableControlStrana4.Controls.Add(Me.PictureBoxStrana4)
        Me.XtraScrollableControlStrana4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControlStrana4.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControlStrana4.Name = "XtraScrollableControlStrana4"
        Me.XtraScrollableControlStrana4.Size = New System.Drawing.Size(882, 641)
        Me.XtraScrollableControlStrana4.TabIndex = 0
        '
        'PictureBoxStrana4
        '
        Me.PictureBoxStrana4.Image = CType(resources.GetObject("PictureBoxStrana4.Image"), System.Drawing.Image)
        Me.PictureBoxStrana4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxStrana4.Name = "PictureBoxStrana4"
        Me.PictureBoxStrana4.Size = New System.Drawing.Size(596, 842)
        Me.PictureBoxStrana4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxStrana4.TabIndex = 0
        Me.PictureBoxStrana4.TabStop = False
        '
        'EditDanovePriznanieDSN
        '
        Me.ClientSize = New System.Drawing.Size(884, 761)
        Me.Controls.Add(Me.XtraTabControlStrany)
        Me.MinimumSize = New System.Drawing.Size(650, 600)
        Me.Name = "EditDanovePriznanieDSN"
        Me.Text = "Daňové priznanie DSN"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.XtraTabControlStrany, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControlStrany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControlStrany.ResumeLayout(False)
        Me.XtraTabPageStrana1.ResumeLayout(False)
        Me.XtraScrollableControlStrana1.ResumeLayout(False)
        Me.XtraScrollableControlStrana1.PerformLayout()
        CType(Me.PictureBoxStrana1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageStrana2.ResumeLayout(False)
        Me.XtraScrollableControlStrana2.ResumeLayout(False)
        Me.XtraScrollableControlStrana2.PerformLayout()
        CType(Me.PictureBoxStrana2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageStrana3.ResumeLayout(False)
        Me.XtraScrollableControlStrana3.ResumeLayout(False)
        Me.XtraScrollableControlStrana3.PerformLayout()
        CType(Me.PictureBoxStrana3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageStrana4.ResumeLayout(False)
        Me.XtraScrollableControlStrana4.ResumeLayout(False)
        Me.XtraScrollableControlStrana4.PerformLayout()
        CType(Me.PictureBoxStrana4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XtraTabControlStrany As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageStrana1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraScrollableControlStrana1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBoxStrana1 As System.Windows.Forms.PictureBox
    Friend WithEvents XtraTabPageStrana2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraScrollableControlStrana2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBoxStrana2 As System.Windows.Forms.PictureBox
    Friend WithEvents XtraTabPageStrana3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraScrollableControlStrana3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBoxStrana3 As System.Windows.Forms.PictureBox
    Friend WithEvents XtraTabPageStrana4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraScrollableControlStrana4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBoxStrana4 As System.Windows.Forms.PictureBox

End Class
End Namespace
