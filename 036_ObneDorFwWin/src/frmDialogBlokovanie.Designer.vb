<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialogBlokovanie
    Inherits _frmDialog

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialogBlokovanie))
        Me.cmdOpakovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.lblUzivatel0 = New ObneDor.Fw.Win.bLabelControl()
        Me.cmdSprava = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.lblCas0 = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPoznamka1 = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPoznamka2 = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPoznamka3 = New ObneDor.Fw.Win.bLabelControl()
        Me.lblCas = New ObneDor.Fw.Win.bLabelControl()
        Me.lblUzivatel = New ObneDor.Fw.Win.bLabelControl()
        Me.timOpakovat = New System.Windows.Forms.Timer()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonIgnore = New ObneDor.Fw.Win.bSimpleButton()
        Me.SuspendLayout()
        '
        'cmdOpakovat
        '
        resources.ApplyResources(Me.cmdOpakovat, "cmdOpakovat")
        Me.cmdOpakovat.Name = "cmdOpakovat"
        '
        'lblUzivatel0
        '
        resources.ApplyResources(Me.lblUzivatel0, "lblUzivatel0")
        Me.lblUzivatel0.Name = "lblUzivatel0"
        '
        'cmdSprava
        '
        resources.ApplyResources(Me.cmdSprava, "cmdSprava")
        Me.cmdSprava.Name = "cmdSprava"
        '
        'cmdZrusit
        '
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.Name = "cmdZrusit"
        '
        'lblCas0
        '
        resources.ApplyResources(Me.lblCas0, "lblCas0")
        Me.lblCas0.Name = "lblCas0"
        '
        'lblPoznamka1
        '
        resources.ApplyResources(Me.lblPoznamka1, "lblPoznamka1")
        Me.lblPoznamka1.Name = "lblPoznamka1"
        '
        'lblPoznamka2
        '
        resources.ApplyResources(Me.lblPoznamka2, "lblPoznamka2")
        Me.lblPoznamka2.Name = "lblPoznamka2"
        '
        'lblPoznamka3
        '
        resources.ApplyResources(Me.lblPoznamka3, "lblPoznamka3")
        Me.lblPoznamka3.Name = "lblPoznamka3"
        '
        'lblCas
        '
        Me.lblCas.Appearance.Font = CType(resources.GetObject("lblCas.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.lblCas, "lblCas")
        Me.lblCas.Name = "lblCas"
        '
        'lblUzivatel
        '
        Me.lblUzivatel.Appearance.Font = CType(resources.GetObject("lblUzivatel.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.lblUzivatel, "lblUzivatel")
        Me.lblUzivatel.Name = "lblUzivatel"
        '
        'timOpakovat
        '
        Me.timOpakovat.Interval = 2500
        '
        'BSimpleButton1
        '
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        '
        'BSimpleButtonIgnore
        '
        resources.ApplyResources(Me.BSimpleButtonIgnore, "BSimpleButtonIgnore")
        Me.BSimpleButtonIgnore.Name = "BSimpleButtonIgnore"
        '
        'frmDialogBlokovanie
        '
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdZrusit
        Me.Controls.Add(Me.BSimpleButtonIgnore)
        Me.Controls.Add(Me.BSimpleButton1)
        Me.Controls.Add(Me.lblUzivatel)
        Me.Controls.Add(Me.lblCas)
        Me.Controls.Add(Me.lblPoznamka3)
        Me.Controls.Add(Me.lblPoznamka2)
        Me.Controls.Add(Me.lblPoznamka1)
        Me.Controls.Add(Me.lblCas0)
        Me.Controls.Add(Me.cmdZrusit)
        Me.Controls.Add(Me.cmdSprava)
        Me.Controls.Add(Me.lblUzivatel0)
        Me.Controls.Add(Me.cmdOpakovat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmDialogBlokovanie"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOpakovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdSprava As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton
    Private WithEvents lblUzivatel0 As ObneDor.Fw.Win.bLabelControl
    Private WithEvents lblCas0 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPoznamka1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPoznamka2 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPoznamka3 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblCas As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblUzivatel As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents timOpakovat As System.Windows.Forms.Timer
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonIgnore As ObneDor.Fw.Win.bSimpleButton
End Class
