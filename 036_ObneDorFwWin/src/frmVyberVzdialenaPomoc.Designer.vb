<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVyberVzdialenaPomoc
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVyberVzdialenaPomoc))
        Me.RadioGroupTyp = New bRadioGroup()
        Me.PictureEditTeamViewer = New bPictureEdit()
        Me.PictureEditUltraVNC = New bPictureEdit()
        Me.cmdSpustit = New bSimpleButton()
        Me.cmdZrusit = New bSimpleButton()
        CType(Me.RadioGroupTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEditTeamViewer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEditUltraVNC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioGroupTyp
        '
        Me.RadioGroupTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.RadioGroupTyp, "RadioGroupTyp")
        Me.RadioGroupTyp.Name = "RadioGroupTyp"
        Me.RadioGroupTyp.Properties.Appearance.BackColor = CType(resources.GetObject("RadioGroupTyp.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.RadioGroupTyp.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupTyp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroupTyp.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("RadioGroupTyp.Properties.Items"), resources.GetString("RadioGroupTyp.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("RadioGroupTyp.Properties.Items2"), resources.GetString("RadioGroupTyp.Properties.Items3"))})
        '
        'PictureEditTeamViewer
        '
        Me.PictureEditTeamViewer.EditValue = My.Resources.Resources.TeamViewer48
        resources.ApplyResources(Me.PictureEditTeamViewer, "PictureEditTeamViewer")
        Me.PictureEditTeamViewer.Name = "PictureEditTeamViewer"
        Me.PictureEditTeamViewer.Properties.Appearance.BackColor = CType(resources.GetObject("PictureEditTeamViewer.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.PictureEditTeamViewer.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEditTeamViewer.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEditTeamViewer.Properties.ReadOnly = True
        Me.PictureEditTeamViewer.Properties.ShowMenu = False
        '
        'PictureEditUltraVNC
        '
        Me.PictureEditUltraVNC.EditValue = My.Resources.Resources.UltraVNC48
        resources.ApplyResources(Me.PictureEditUltraVNC, "PictureEditUltraVNC")
        Me.PictureEditUltraVNC.Name = "PictureEditUltraVNC"
        Me.PictureEditUltraVNC.Properties.Appearance.BackColor = CType(resources.GetObject("PictureEditUltraVNC.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.PictureEditUltraVNC.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEditUltraVNC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEditUltraVNC.Properties.ReadOnly = True
        Me.PictureEditUltraVNC.Properties.ShowMenu = False
        '
        'cmdSpustit
        '
        resources.ApplyResources(Me.cmdSpustit, "cmdSpustit")
        Me.cmdSpustit.Appearance.Font = CType(resources.GetObject("cmdSpustit.Appearance.Font"), System.Drawing.Font)
        Me.cmdSpustit.Appearance.Options.UseFont = True
        Me.cmdSpustit.Name = "cmdSpustit"
        '
        'cmdZrusit
        '
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.Name = "cmdZrusit"
        '
        'frmVyberVzdialenaPomoc
        '
        Me.AcceptButton = Me.cmdSpustit
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdZrusit
        Me.Controls.Add(Me.cmdZrusit)
        Me.Controls.Add(Me.cmdSpustit)
        Me.Controls.Add(Me.PictureEditUltraVNC)
        Me.Controls.Add(Me.PictureEditTeamViewer)
        Me.Controls.Add(Me.RadioGroupTyp)
        Me.LayNewPouzit = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVyberVzdialenaPomoc"
        CType(Me.RadioGroupTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEditTeamViewer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEditUltraVNC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RadioGroupTyp As bRadioGroup
    Friend WithEvents PictureEditTeamViewer As bPictureEdit
    Friend WithEvents PictureEditUltraVNC As bPictureEdit
    Friend WithEvents cmdSpustit As bSimpleButton
    Friend WithEvents cmdZrusit As bSimpleButton
End Class
