<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bFlyoutPanelICDPH
    Inherits DevExpress.Utils.FlyoutPanel


    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()
        InitializeComponent()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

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

    'Required by the Component Designer
    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bFlyoutPanelICDPH))
        Me.components = New System.ComponentModel.Container()
        Me.FlyoutPanel1 = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.labelRequestDate = New ObneDor.Fw.Win.bLabel()
        Me.labelCompanyName = New ObneDor.Fw.Win.bLabel()
        Me.labelAddress = New ObneDor.Fw.Win.bLabel()
        Me.textBoxVatNumber = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        CType(Me.textBoxVatNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlyoutPanel1
        '
        Me.FlyoutPanel1.Location = New System.Drawing.Point(0, 3)
        Me.FlyoutPanel1.Name = "FlyoutPanel1"
        Me.FlyoutPanel1.Size = New System.Drawing.Size(310, 82)
        Me.FlyoutPanel1.TabIndex = 0
        '
        'FlyoutPanelControl1
        '
        Me.FlyoutPanelControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlyoutPanelControl1.Controls.Add(Me.ProgressPanel1)
        Me.FlyoutPanelControl1.Controls.Add(Me.BSimpleButton1)
        Me.FlyoutPanelControl1.Controls.Add(Me.BLabel1)
        Me.FlyoutPanelControl1.Controls.Add(Me.labelRequestDate)
        Me.FlyoutPanelControl1.Controls.Add(Me.labelCompanyName)
        Me.FlyoutPanelControl1.Controls.Add(Me.labelAddress)
        Me.FlyoutPanelControl1.Controls.Add(Me.textBoxVatNumber)
        Me.FlyoutPanelControl1.Controls.Add(Me.BSimpleButton2)
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.FlyoutPanel = Me.FlyoutPanel1
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(315, 143)
        Me.FlyoutPanelControl1.TabIndex = 0
        '
        'BLabel1
        '
        Me.BLabel1.AutoSize = True
        Me.BLabel1.Location = New System.Drawing.Point(203, 16)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(44, 13)
        Me.BLabel1.TabIndex = 12
        Me.BLabel1.Text = "BLabel3"
        '
        'ProgressPanel1
        '
        Me.ProgressPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanel1.Appearance.Options.UseBackColor = True
        Me.ProgressPanel1.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ProgressPanel1.AppearanceCaption.Options.UseFont = True
        Me.ProgressPanel1.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ProgressPanel1.AppearanceDescription.Options.UseFont = True
        Me.ProgressPanel1.Caption = ""
        Me.ProgressPanel1.Description = ""
        Me.ProgressPanel1.Location = New System.Drawing.Point(36, 38)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.Size = New System.Drawing.Size(238, 80)
        Me.ProgressPanel1.TabIndex = 11
        Me.ProgressPanel1.Text = "ProgressPanel1"
        '
        'labelRequestDate
        '
        Me.labelRequestDate.AutoSize = True
        Me.labelRequestDate.Location = New System.Drawing.Point(38, 101)
        Me.labelRequestDate.Name = "labelRequestDate"
        Me.labelRequestDate.Size = New System.Drawing.Size(44, 13)
        Me.labelRequestDate.TabIndex = 10
        Me.labelRequestDate.Text = "BLabel3"
        '
        'labelCompanyName
        '
        Me.labelCompanyName.AutoSize = True
        Me.labelCompanyName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.labelCompanyName.Location = New System.Drawing.Point(38, 39)
        Me.labelCompanyName.Name = "labelCompanyName"
        Me.labelCompanyName.Size = New System.Drawing.Size(55, 14)
        Me.labelCompanyName.TabIndex = 9
        Me.labelCompanyName.Text = "BLabel2"
        '
        'labelAddress
        '
        Me.labelAddress.AutoSize = True
        Me.labelAddress.Location = New System.Drawing.Point(38, 60)
        Me.labelAddress.Name = "labelAddress"
        Me.labelAddress.Size = New System.Drawing.Size(44, 13)
        Me.labelAddress.TabIndex = 8
        Me.labelAddress.Text = "BLabel1"
        '
        'textBoxVatNumber
        '
        Me.textBoxVatNumber.EnterIndex = 0
        Me.textBoxVatNumber.EnterMoveNextControl = True
        Me.textBoxVatNumber.EnterStop = False
        Me.textBoxVatNumber.HodnotaAutomatickyPamatat = False
        Me.textBoxVatNumber.Location = New System.Drawing.Point(36, 10)
        Me.textBoxVatNumber.Name = "textBoxVatNumber"
        Me.textBoxVatNumber.NoUpAndDown = True
        Me.textBoxVatNumber.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.textBoxVatNumber.Properties.Appearance.Options.UseFont = True
        Me.textBoxVatNumber.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.textBoxVatNumber.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.textBoxVatNumber.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.textBoxVatNumber.Properties.ReadOnly = True
        Me.textBoxVatNumber.ReadOnlyKeepNormalColors = True
        Me.textBoxVatNumber.Size = New System.Drawing.Size(161, 22)
        Me.textBoxVatNumber.TabIndex = 6
        Me.textBoxVatNumber.TabStop = False
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = My.Resources.Resources.Action_Deny
        Me.BSimpleButton2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BSimpleButton2.Location = New System.Drawing.Point(8, 10)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(22, 22)
        Me.BSimpleButton2.TabIndex = 2
        '
        'Timer1
        '
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.Location = New System.Drawing.Point(69, 114)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(156, 23)
        Me.BSimpleButton1.TabIndex = 13
        Me.BSimpleButton1.Text = resources.GetString("BSimpleButton1.Text")
        '
        'bFlyoutPanelICDPH
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.Controls.Add(Me.FlyoutPanelControl1)
        Me.Controls.Add(Me.FlyoutPanel1)
        Me.Name = "bFlyoutPanelICDPH"
        Me.OptionsBeakPanel.BackColor = System.Drawing.SystemColors.Control
        Me.Size = New System.Drawing.Size(315, 143)
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl1.ResumeLayout(False)
        Me.FlyoutPanelControl1.PerformLayout()
        CType(Me.textBoxVatNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlyoutPanel1 As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents BSimpleButton2 As Fw.Win.bSimpleButton
    Public WithEvents textBoxVatNumber As Fw.Win.bTextEdit
    Public WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Public WithEvents labelRequestDate As Fw.Win.bLabel
    Public WithEvents labelCompanyName As Fw.Win.bLabel
    Public WithEvents labelAddress As Fw.Win.bLabel
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents BLabel1 As Fw.Win.bLabel
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton

End Class
