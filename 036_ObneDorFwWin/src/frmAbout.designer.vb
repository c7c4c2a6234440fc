<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.cmdZatvorit = New bSimpleButton
        Me.lblAplikacia = New bLabelControl
        Me.lblFirma = New bLabelControl
        Me.lblCopyright = New bLabelControl
        Me.lblVerzia = New bLabelControl
        Me.BPictureEdit1 = New bPictureEdit
        Me.lblDalsie1 = New bLabelControl
        CType(Me.BPictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdZatvorit
        '
        resources.ApplyResources(Me.cmdZatvorit, "cmdZatvorit")
        Me.cmdZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZatvorit.EnterIndex = 0
        Me.cmdZatvorit.EnterMoveNextControl = False
        Me.cmdZatvorit.EnterStop = False
        Me.cmdZatvorit.Name = "cmdZatvorit"
        Me.cmdZatvorit.PaintDisabledAsEnabled = False
        '
        'lblAplikacia
        '
        Me.lblAplikacia.Appearance.Font = CType(resources.GetObject("lblAplikacia.Appearance.Font"), System.Drawing.Font)
        Me.lblAplikacia.Appearance.Options.UseFont = True
        Me.lblAplikacia.FontAutoSize = False
        resources.ApplyResources(Me.lblAplikacia, "lblAplikacia")
        Me.lblAplikacia.Name = "lblAplikacia"
        '
        'lblFirma
        '
        Me.lblFirma.FontAutoSize = False
        resources.ApplyResources(Me.lblFirma, "lblFirma")
        Me.lblFirma.Name = "lblFirma"
        '
        'lblCopyright
        '
        Me.lblCopyright.FontAutoSize = False
        resources.ApplyResources(Me.lblCopyright, "lblCopyright")
        Me.lblCopyright.Name = "lblCopyright"
        '
        'lblVerzia
        '
        Me.lblVerzia.FontAutoSize = False
        resources.ApplyResources(Me.lblVerzia, "lblVerzia")
        Me.lblVerzia.Name = "lblVerzia"
        '
        'BPictureEdit1
        '
        Me.BPictureEdit1.EditValue = My.Resources.Resources.NovyObneDor71
        resources.ApplyResources(Me.BPictureEdit1, "BPictureEdit1")
        Me.BPictureEdit1.Name = "BPictureEdit1"
        Me.BPictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BPictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.BPictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        '
        'lblDalsie1
        '
        Me.lblDalsie1.FontAutoSize = False
        resources.ApplyResources(Me.lblDalsie1, "lblDalsie1")
        Me.lblDalsie1.Name = "lblDalsie1"
        '
        'frmAbout
        '
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdZatvorit
        Me.Controls.Add(Me.lblDalsie1)
        Me.Controls.Add(Me.BPictureEdit1)
        Me.Controls.Add(Me.lblVerzia)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblFirma)
        Me.Controls.Add(Me.lblAplikacia)
        Me.Controls.Add(Me.cmdZatvorit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LayNewPouzit = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        CType(Me.BPictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdZatvorit As bSimpleButton
    Friend WithEvents lblAplikacia As bLabelControl
    Friend WithEvents lblFirma As bLabelControl
    Friend WithEvents lblCopyright As bLabelControl
    Friend WithEvents lblVerzia As bLabelControl
    Friend WithEvents BPictureEdit1 As bPictureEdit
    Public WithEvents lblDalsie1 As bLabelControl

End Class
