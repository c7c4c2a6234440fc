<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogYnc
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogYnc))
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.btnAno = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnNie = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStorno = New DevExpress.XtraEditors.SimpleButton()
        Me.BLabelControlDrzVelkost = New bLabelControl()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PictureEdit1, "PictureEdit1")
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = CType(resources.GetObject("PictureEdit1.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.PictureEdit1.Properties.Appearance.ForeColor = CType(resources.GetObject("PictureEdit1.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ZoomAccelerationFactor = 1.0R
        '
        'btnAno
        '
        resources.ApplyResources(Me.btnAno, "btnAno")
        Me.btnAno.Name = "btnAno"
        '
        'LabelControl1
        '
        resources.ApplyResources(Me.LabelControl1, "LabelControl1")
        Me.LabelControl1.Name = "LabelControl1"
        '
        'LabelControl2
        '
        resources.ApplyResources(Me.LabelControl2, "LabelControl2")
        Me.LabelControl2.Name = "LabelControl2"
        '
        'btnNie
        '
        resources.ApplyResources(Me.btnNie, "btnNie")
        Me.btnNie.Name = "btnNie"
        '
        'btnStorno
        '
        Me.btnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnStorno, "btnStorno")
        Me.btnStorno.Name = "btnStorno"
        '
        'BLabelControlDrzVelkost
        '
        resources.ApplyResources(Me.BLabelControlDrzVelkost, "BLabelControlDrzVelkost")
        Me.BLabelControlDrzVelkost.FontAutoSize = False
        Me.BLabelControlDrzVelkost.Name = "BLabelControlDrzVelkost"
        '
        'DialogYnc
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.BLabelControlDrzVelkost)
        Me.Controls.Add(Me.btnStorno)
        Me.Controls.Add(Me.btnNie)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.btnAno)
        Me.Controls.Add(Me.PictureEdit1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "DialogYnc"
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Public WithEvents btnAno As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Public WithEvents btnNie As DevExpress.XtraEditors.SimpleButton
    Public WithEvents btnStorno As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BLabelControlDrzVelkost As bLabelControl
End Class
