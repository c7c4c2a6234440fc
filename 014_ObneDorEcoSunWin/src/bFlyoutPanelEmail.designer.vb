<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class bFlyoutPanelEmail
    Inherits DevExpress.Utils.FlyoutPanel

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If
    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FlyoutPanel1 = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BtnOsoba = New ObneDor.Fw.Win.bSimpleButton()
        Me.BtnPrevazd = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BtnOrgan = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnKontakt = New ObneDor.Fw.Win.bSimpleButton()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlyoutPanel1
        '
        Me.FlyoutPanel1.Location = New System.Drawing.Point(0, 3)
        Me.FlyoutPanel1.Name = "FlyoutPanel1"
        Me.FlyoutPanel1.Options.CloseOnHidingOwner = False
        Me.FlyoutPanel1.Size = New System.Drawing.Size(315, 90)
        Me.FlyoutPanel1.TabIndex = 0
        '
        'FlyoutPanelControl1
        '
        Me.FlyoutPanelControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlyoutPanelControl1.Controls.Add(Me.BSimpleButton1)
        Me.FlyoutPanelControl1.Controls.Add(Me.BtnOsoba)
        Me.FlyoutPanelControl1.Controls.Add(Me.BtnPrevazd)
        Me.FlyoutPanelControl1.Controls.Add(Me.BTextEdit1)
        Me.FlyoutPanelControl1.Controls.Add(Me.BtnOrgan)
        Me.FlyoutPanelControl1.Controls.Add(Me.btnKontakt)
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.FlyoutPanel = Me.FlyoutPanel1
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(315, 64)
        Me.FlyoutPanelControl1.TabIndex = 0
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.MailOut
        Me.BSimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.BSimpleButton1.Location = New System.Drawing.Point(285, 37)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.Size = New System.Drawing.Size(22, 22)
        Me.BSimpleButton1.TabIndex = 10
        Me.BSimpleButton1.ToolTip = "Mapy.sk (Atlas)"
        '
        'BtnOsoba
        '
        Me.BtnOsoba.EnterMoveNextControl = False
        Me.BtnOsoba.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Contact
        Me.BtnOsoba.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.BtnOsoba.Location = New System.Drawing.Point(64, 38)
        Me.BtnOsoba.Name = "BtnOsoba"
        Me.BtnOsoba.Size = New System.Drawing.Size(22, 22)
        Me.BtnOsoba.TabIndex = 9
        Me.BtnOsoba.ToolTip = "Mapy.sk (Atlas)"
        '
        'BtnPrevazd
        '
        Me.BtnPrevazd.EnterMoveNextControl = False
        Me.BtnPrevazd.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Meeting
        Me.BtnPrevazd.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.BtnPrevazd.Location = New System.Drawing.Point(36, 38)
        Me.BtnPrevazd.Name = "BtnPrevazd"
        Me.BtnPrevazd.Size = New System.Drawing.Size(22, 22)
        Me.BtnPrevazd.TabIndex = 8
        Me.BtnPrevazd.ToolTip = "Mapy.sk (Atlas)"
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Location = New System.Drawing.Point(38, 10)
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.Size = New System.Drawing.Size(269, 18)
        Me.BTextEdit1.TabIndex = 6
        Me.BTextEdit1.TabStop = False
        '
        'BtnOrgan
        '
        Me.BtnOrgan.EnterMoveNextControl = False
        Me.BtnOrgan.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Organization
        Me.BtnOrgan.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.BtnOrgan.Location = New System.Drawing.Point(8, 38)
        Me.BtnOrgan.Name = "BtnOrgan"
        Me.BtnOrgan.Size = New System.Drawing.Size(22, 22)
        Me.BtnOrgan.TabIndex = 4
        Me.BtnOrgan.ToolTip = "Mapy.sk (Atlas)"
        '
        'btnKontakt
        '
        Me.btnKontakt.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnKontakt.EnterMoveNextControl = False
        Me.btnKontakt.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Mail_Members
        Me.btnKontakt.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnKontakt.Location = New System.Drawing.Point(8, 5)
        Me.btnKontakt.Name = "btnKontakt"
        Me.btnKontakt.Size = New System.Drawing.Size(30, 28)
        Me.btnKontakt.TabIndex = 2
        '
        'bFlyoutPanelEmail
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.Controls.Add(Me.FlyoutPanelControl1)
        Me.Controls.Add(Me.FlyoutPanel1)
        Me.Name = "bFlyoutPanelEmail"
        Me.OptionsBeakPanel.BackColor = System.Drawing.SystemColors.Control
        Me.Size = New System.Drawing.Size(315, 64)
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl1.ResumeLayout(False)
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FlyoutPanel1 As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents btnKontakt As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BtnOrgan As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BtnOsoba As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BtnPrevazd As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
End Class
