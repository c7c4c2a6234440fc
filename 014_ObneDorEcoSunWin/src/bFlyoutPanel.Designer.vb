Imports ObneDor.Fw.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bFlyoutPanel
    Inherits DevExpress.Utils.FlyoutPanel

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        InitializeComponent()
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If
    End Sub

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bFlyoutPanel))
        Me.FlyoutPanel1 = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BtnMapa = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnGoogel = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnTrasa = New ObneDor.Fw.Win.bSimpleButton()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlyoutPanel1
        '
        resources.ApplyResources(Me.FlyoutPanel1, "FlyoutPanel1")
        Me.FlyoutPanel1.Name = "FlyoutPanel1"
        '
        'FlyoutPanelControl1
        '
        resources.ApplyResources(Me.FlyoutPanelControl1, "FlyoutPanelControl1")
        Me.FlyoutPanelControl1.Controls.Add(Me.BSimpleButton1)
        Me.FlyoutPanelControl1.Controls.Add(Me.BTextEdit1)
        Me.FlyoutPanelControl1.Controls.Add(Me.BtnMapa)
        Me.FlyoutPanelControl1.Controls.Add(Me.btnGoogel)
        Me.FlyoutPanelControl1.Controls.Add(Me.BSimpleButton2)
        Me.FlyoutPanelControl1.Controls.Add(Me.btnTrasa)
        Me.FlyoutPanelControl1.FlyoutPanel = Me.FlyoutPanel1
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.MenuBar_Delete
        Me.BSimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.TabStop = False
        '
        'BtnMapa
        '
        Me.BtnMapa.EnterIndex = 0
        Me.BtnMapa.EnterMoveNextControl = False
        Me.BtnMapa.EnterStop = False
        Me.BtnMapa.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.globe32
        Me.BtnMapa.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BtnMapa, "BtnMapa")
        Me.BtnMapa.Name = "BtnMapa"
        Me.BtnMapa.PaintDisabledAsEnabled = False
        '
        'btnGoogel
        '
        Me.btnGoogel.EnterIndex = 0
        Me.btnGoogel.EnterMoveNextControl = False
        Me.btnGoogel.EnterStop = False
        Me.btnGoogel.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.GoogleMaps
        Me.btnGoogel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.btnGoogel, "btnGoogel")
        Me.btnGoogel.Name = "btnGoogel"
        Me.btnGoogel.PaintDisabledAsEnabled = False
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        '
        'btnTrasa
        '
        Me.btnTrasa.EnterIndex = 0
        Me.btnTrasa.EnterMoveNextControl = False
        Me.btnTrasa.EnterStop = False
        Me.btnTrasa.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.track
        Me.btnTrasa.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.btnTrasa, "btnTrasa")
        Me.btnTrasa.Name = "btnTrasa"
        Me.btnTrasa.PaintDisabledAsEnabled = False
        '
        'bFlyoutPanel
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.Controls.Add(Me.FlyoutPanelControl1)
        Me.Controls.Add(Me.FlyoutPanel1)
        Me.Name = "bFlyoutPanel"
        Me.OptionsBeakPanel.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me, "$this")
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl1.ResumeLayout(False)
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FlyoutPanel1 As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents btnTrasa As bSimpleButton
    Friend WithEvents BSimpleButton2 As bSimpleButton
    Friend WithEvents BtnMapa As bSimpleButton
    Friend WithEvents btnGoogel As bSimpleButton
    Friend WithEvents BTextEdit1 As bTextEdit
    Friend WithEvents BSimpleButton1 As bSimpleButton
End Class
