<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizardNastavenia
    Inherits ParametreBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizardNastavenia))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardPageImportOASIS = New DevExpress.XtraWizard.WizardPage()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BComboBoxModuly = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.pnlObsahModulu = New DevExpress.XtraWizard.WizardPage()
        Me.WizardPageOrg = New DevExpress.XtraWizard.WizardPage()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPage2.SuspendLayout()
        CType(Me.BComboBoxModuly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdZrusit
        '
        Me.cmdZrusit.ImageOptions.Image = CType(resources.GetObject("cmdZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdZrusit.Location = New System.Drawing.Point(723, 423)
        Me.cmdZrusit.Size = New System.Drawing.Size(151, 22)
        '
        'cmdOK
        '
        Me.cmdOK.ImageOptions.Image = CType(resources.GetObject("cmdOK.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOK.Location = New System.Drawing.Point(553, 423)
        Me.cmdOK.Size = New System.Drawing.Size(160, 22)
        '
        'WizardControl1
        '
        Me.WizardControl1.CancelText = "Hotovo"
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPageImportOASIS)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Controls.Add(Me.pnlObsahModulu)
        Me.WizardControl1.Controls.Add(Me.WizardPageOrg)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = "&Koniec"
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextText = "&Ďalej >"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPageOrg, Me.WizardPageImportOASIS, Me.WizardPage2, Me.pnlObsahModulu, Me.CompletionWizardPage1})
        Me.WizardControl1.PreviousText = "< &Späť"
        Me.WizardControl1.Size = New System.Drawing.Size(879, 450)
        Me.WizardControl1.UseCancelButton = False
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.IntroductionText = resources.GetString("WelcomeWizardPage1.IntroductionText")
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.ProceedText = ""
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(662, 318)
        Me.WelcomeWizardPage1.Text = "Vitajte v sprievodcovi nastavení EcoSun"
        '
        'WizardPageImportOASIS
        '
        Me.WizardPageImportOASIS.DescriptionText = "Zaškrtnite moduly, ktoré má vaša licencia obsahovať."
        Me.WizardPageImportOASIS.Name = "WizardPageImportOASIS"
        Me.WizardPageImportOASIS.Size = New System.Drawing.Size(847, 307)
        Me.WizardPageImportOASIS.Text = "Nastavenie licencií"
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.FinishText = "Nastavenia licencií a modulov boli uložené."
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = "Kliknutím na tlačidlo Hotovo zatvoríte tohto sprievodcu."
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(662, 318)
        Me.CompletionWizardPage1.Text = "Dokončenie sprievodcu"
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.BLabelControl1)
        Me.WizardPage2.Controls.Add(Me.BComboBoxModuly)
        Me.WizardPage2.DescriptionText = "Vyberte modul, ktorý chcete nastaviť."
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(847, 307)
        Me.WizardPage2.Text = "Nastavenie jednotlivých modulov"
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(3, 58)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(35, 13)
        Me.BLabelControl1.TabIndex = 1
        Me.BLabelControl1.Text = "Modul: "
        '
        'BComboBoxModuly
        '
        Me.BComboBoxModuly.EnterIndex = 0
        Me.BComboBoxModuly.EnterStop = False
        Me.BComboBoxModuly.HodnotaAutomatickyPamatat = False
        Me.BComboBoxModuly.Location = New System.Drawing.Point(44, 55)
        Me.BComboBoxModuly.Name = "BComboBoxModuly"
        Me.BComboBoxModuly.NoUpAndDown = False
        Me.BComboBoxModuly.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxModuly.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxModuly.Size = New System.Drawing.Size(305, 20)
        Me.BComboBoxModuly.TabIndex = 0
        '
        'pnlObsahModulu
        '
        Me.pnlObsahModulu.DescriptionText = ""
        Me.pnlObsahModulu.Name = "pnlObsahModulu"
        Me.pnlObsahModulu.Size = New System.Drawing.Size(847, 307)
        Me.pnlObsahModulu.Text = "Nastavenia"
        '
        'WizardPageOrg
        '
        Me.WizardPageOrg.DescriptionText = "Vyberte svoju organizáciu zo zoznamu, alebo vytvorte novú, ak ešte neexistuje."
        Me.WizardPageOrg.Name = "WizardPageOrg"
        Me.WizardPageOrg.Size = New System.Drawing.Size(847, 307)
        Me.WizardPageOrg.Text = "Vlastná organizácia"
        '
        'WizardNastavenia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 450)
        Me.Controls.Add(Me.WizardControl1)
        Me.Name = "WizardNastavenia"
        Me.Text = "Sprievodca nastavením"
        Me.Controls.SetChildIndex(Me.WizardControl1, 0)
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPage2.ResumeLayout(False)
        Me.WizardPage2.PerformLayout()
        CType(Me.BComboBoxModuly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPageImportOASIS As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents BComboBoxModuly As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents pnlObsahModulu As DevExpress.XtraWizard.WizardPage
    Friend WithEvents WizardPageOrg As DevExpress.XtraWizard.WizardPage
End Class
