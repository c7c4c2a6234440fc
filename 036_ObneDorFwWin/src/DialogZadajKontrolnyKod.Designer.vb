<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DialogZadajKontrolnyKod
	Inherits _frmDialog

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogZadajKontrolnyKod))
        Me.BLabelControlKod = New bLabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BTextEditKontrolnyKod = New bTextEdit()
        Me.BLabelControl1 = New bLabelControl()
        Me.BLabelControl2 = New bLabelControl()
        Me.BLabelControlOperacia = New bLabelControl()
        Me.btnCancel = New bSimpleButton()
        Me.btnOk = New bSimpleButton()
        Me.BLabelControlWarning = New bLabelControl()
        Me.Panel1.SuspendLayout()
        CType(Me.BTextEditKontrolnyKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLabelControlKod
        '
        Me.BLabelControlKod.Appearance.Font = CType(resources.GetObject("BLabelControlKod.Appearance.Font"), System.Drawing.Font)
        Me.BLabelControlKod.Appearance.ForeColor = CType(resources.GetObject("BLabelControlKod.Appearance.ForeColor"), System.Drawing.Color)
        Me.BLabelControlKod.Appearance.Options.UseFont = True
        Me.BLabelControlKod.Appearance.Options.UseForeColor = True
        Me.BLabelControlKod.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlKod, "BLabelControlKod")
        Me.BLabelControlKod.Name = "BLabelControlKod"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.BLabelControlKod)
        Me.Panel1.Name = "Panel1"
        '
        'BTextEditKontrolnyKod
        '
        resources.ApplyResources(Me.BTextEditKontrolnyKod, "BTextEditKontrolnyKod")
        Me.BTextEditKontrolnyKod.EnterIndex = 0
        Me.BTextEditKontrolnyKod.EnterMoveNextControl = True
        Me.BTextEditKontrolnyKod.EnterStop = False
        Me.BTextEditKontrolnyKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditKontrolnyKod.Name = "BTextEditKontrolnyKod"
        Me.BTextEditKontrolnyKod.NoUpAndDown = True
        Me.BTextEditKontrolnyKod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKontrolnyKod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKontrolnyKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKontrolnyKod.ReadOnlyKeepNormalColors = True
        '
        'BLabelControl1
        '
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Name = "BLabelControl1"
        '
        'BLabelControl2
        '
        Me.BLabelControl2.Appearance.ForeColor = CType(resources.GetObject("BLabelControl2.Appearance.ForeColor"), System.Drawing.Color)
        Me.BLabelControl2.Appearance.Options.UseForeColor = True
        Me.BLabelControl2.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl2, "BLabelControl2")
        Me.BLabelControl2.Name = "BLabelControl2"
        '
        'BLabelControlOperacia
        '
        Me.BLabelControlOperacia.Appearance.Font = CType(resources.GetObject("BLabelControlOperacia.Appearance.Font"), System.Drawing.Font)
        Me.BLabelControlOperacia.Appearance.ForeColor = CType(resources.GetObject("BLabelControlOperacia.Appearance.ForeColor"), System.Drawing.Color)
        Me.BLabelControlOperacia.Appearance.Options.UseFont = True
        Me.BLabelControlOperacia.Appearance.Options.UseForeColor = True
        Me.BLabelControlOperacia.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlOperacia, "BLabelControlOperacia")
        Me.BLabelControlOperacia.Name = "BLabelControlOperacia"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.EnterIndex = 0
        Me.btnCancel.EnterMoveNextControl = False
        Me.btnCancel.EnterStop = False
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintDisabledAsEnabled = False
        '
        'btnOk
        '
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.EnterIndex = 0
        Me.btnOk.EnterMoveNextControl = False
        Me.btnOk.EnterStop = False
        Me.btnOk.Name = "btnOk"
        Me.btnOk.PaintDisabledAsEnabled = False
        '
        'BLabelControlWarning
        '
        resources.ApplyResources(Me.BLabelControlWarning, "BLabelControlWarning")
        Me.BLabelControlWarning.Appearance.ForeColor = CType(resources.GetObject("BLabelControlWarning.Appearance.ForeColor"), System.Drawing.Color)
        Me.BLabelControlWarning.Appearance.Options.UseForeColor = True
        Me.BLabelControlWarning.FontAutoSize = False
        Me.BLabelControlWarning.Name = "BLabelControlWarning"
        '
        'DialogZadajKontrolnyKod
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLabelControlWarning)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.BLabelControlOperacia)
        Me.Controls.Add(Me.BLabelControl2)
        Me.Controls.Add(Me.BLabelControl1)
        Me.Controls.Add(Me.BTextEditKontrolnyKod)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "DialogZadajKontrolnyKod"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.BTextEditKontrolnyKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

	Friend WithEvents BLabelControlKod As bLabelControl
	Friend WithEvents Panel1 As Panel
	Friend WithEvents BTextEditKontrolnyKod As bTextEdit
	Friend WithEvents BLabelControl1 As bLabelControl
	Friend WithEvents BLabelControl2 As bLabelControl
	Friend WithEvents BLabelControlOperacia As bLabelControl
	Friend WithEvents btnCancel As bSimpleButton
	Friend WithEvents btnOk As bSimpleButton
	Friend WithEvents BLabelControlWarning As bLabelControl
End Class
