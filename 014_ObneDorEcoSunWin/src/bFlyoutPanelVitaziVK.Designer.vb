<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bFlyoutPanelVitaziVK
    Inherits DevExpress.Utils.FlyoutPanel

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
        Me.FlyoutPanel1 = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.cmdDelete = New ObneDor.Fw.Win.bSimpleButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblText = New ObneDor.Fw.Win.bLabelControl()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlyoutPanel1
        '
        Me.FlyoutPanel1.Location = New System.Drawing.Point(0, 3)
        Me.FlyoutPanel1.Name = "FlyoutPanel1"
        Me.FlyoutPanel1.Size = New System.Drawing.Size(310, 63)
        Me.FlyoutPanel1.TabIndex = 0
        '
        'FlyoutPanelControl1
        '
        Me.FlyoutPanelControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlyoutPanelControl1.Controls.Add(Me.lblText)
        Me.FlyoutPanelControl1.Controls.Add(Me.PictureBox1)
        Me.FlyoutPanelControl1.Controls.Add(Me.cmdDelete)
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.FlyoutPanel = Me.FlyoutPanel1
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(315, 64)
        Me.FlyoutPanelControl1.TabIndex = 0
        '
        'cmdDelete
        '
        Me.cmdDelete.EnterMoveNextControl = False
        Me.cmdDelete.Image = My.Resources.Resources.MenuBar_Delete
        Me.cmdDelete.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.cmdDelete.Location = New System.Drawing.Point(285, 37)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(22, 22)
        Me.cmdDelete.TabIndex = 7
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.BO_Organization_Large
        Me.PictureBox1.Location = New System.Drawing.Point(5, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'lblText
        '
        Me.lblText.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblText.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblText.FontAutoSize = False
        Me.lblText.Location = New System.Drawing.Point(43, 11)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(264, 22)
        Me.lblText.TabIndex = 9
        Me.lblText.Text = "Text label"
        '
        'bFlyoutPanelVitaziVK
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.Controls.Add(Me.FlyoutPanelControl1)
        Me.Controls.Add(Me.FlyoutPanel1)
        Me.Name = "bFlyoutPanelVitaziVK"
        Me.OptionsBeakPanel.BackColor = System.Drawing.SystemColors.Control
        Me.Size = New System.Drawing.Size(315, 64)
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlyoutPanel1 As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents cmdDelete As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblText As ObneDor.Fw.Win.bLabelControl

End Class
