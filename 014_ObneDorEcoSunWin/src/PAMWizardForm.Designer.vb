<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PAMWizardForm
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PAMWizardForm))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.BLabelVysledokOznam5 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelVysledokOznam4 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelVysledokOznam3 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelVysledokOznam2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelVysledokKontroly5 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelVysledokOznam1 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel6 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelVysledokKontroly4 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelVysledokKontroly3 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelVysledokKontroly2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelVysledokKontroly1 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel5 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel4 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel3 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.BCheckEditNezobrazovat = New ObneDor.Fw.Win.bCheckEdit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WelcomeWizardPage1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.BCheckEditNezobrazovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.CancelText = "Zrušiť"
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = "&Dokončiť"
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextText = "Ď&alej >"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage1, Me.CompletionWizardPage1})
        Me.WizardControl1.PreviousText = "< &Späť"
        Me.WizardControl1.Size = New System.Drawing.Size(674, 423)
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.Controls.Add(Me.BCheckEditNezobrazovat)
        Me.WelcomeWizardPage1.IntroductionText = resources.GetString("WelcomeWizardPage1.IntroductionText")
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.ProceedText = "Pre pokračovanie stlačte tlačidlo Ďalej"
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(457, 267)
        Me.WelcomeWizardPage1.Text = "Sprievodca prechodu na novú platformu PAM (.NET)"
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.BLabelVysledokOznam5)
        Me.WizardPage1.Controls.Add(Me.BLabelVysledokOznam4)
        Me.WizardPage1.Controls.Add(Me.BLabelVysledokOznam3)
        Me.WizardPage1.Controls.Add(Me.BLabelVysledokOznam2)
        Me.WizardPage1.Controls.Add(Me.BLabelVysledokKontroly5)
        Me.WizardPage1.Controls.Add(Me.BLabelVysledokOznam1)
        Me.WizardPage1.Controls.Add(Me.BLabel6)
        Me.WizardPage1.Controls.Add(Me.BLabelVysledokKontroly4)
        Me.WizardPage1.Controls.Add(Me.BLabelVysledokKontroly3)
        Me.WizardPage1.Controls.Add(Me.BLabelVysledokKontroly2)
        Me.WizardPage1.Controls.Add(Me.BLabelVysledokKontroly1)
        Me.WizardPage1.Controls.Add(Me.BLabel5)
        Me.WizardPage1.Controls.Add(Me.BLabel4)
        Me.WizardPage1.Controls.Add(Me.BLabel3)
        Me.WizardPage1.Controls.Add(Me.BLabel2)
        Me.WizardPage1.Controls.Add(Me.BLabel1)
        Me.WizardPage1.DescriptionText = "Zoznam kontrol, ktoré sa budú vykonávať"
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(642, 278)
        Me.WizardPage1.Text = "Kontrola prechodu na novú platformu PAM (.NET)"
        '
        'BLabelVysledokOznam5
        '
        Me.BLabelVysledokOznam5.ForeColor = System.Drawing.Color.Red
        Me.BLabelVysledokOznam5.Location = New System.Drawing.Point(40, 234)
        Me.BLabelVysledokOznam5.Name = "BLabelVysledokOznam5"
        Me.BLabelVysledokOznam5.Size = New System.Drawing.Size(581, 34)
        Me.BLabelVysledokOznam5.TabIndex = 15
        '
        'BLabelVysledokOznam4
        '
        Me.BLabelVysledokOznam4.ForeColor = System.Drawing.Color.Red
        Me.BLabelVysledokOznam4.Location = New System.Drawing.Point(40, 188)
        Me.BLabelVysledokOznam4.Name = "BLabelVysledokOznam4"
        Me.BLabelVysledokOznam4.Size = New System.Drawing.Size(581, 33)
        Me.BLabelVysledokOznam4.TabIndex = 14
        '
        'BLabelVysledokOznam3
        '
        Me.BLabelVysledokOznam3.ForeColor = System.Drawing.Color.Red
        Me.BLabelVysledokOznam3.Location = New System.Drawing.Point(40, 142)
        Me.BLabelVysledokOznam3.Name = "BLabelVysledokOznam3"
        Me.BLabelVysledokOznam3.Size = New System.Drawing.Size(581, 33)
        Me.BLabelVysledokOznam3.TabIndex = 13
        '
        'BLabelVysledokOznam2
        '
        Me.BLabelVysledokOznam2.ForeColor = System.Drawing.Color.Red
        Me.BLabelVysledokOznam2.Location = New System.Drawing.Point(40, 96)
        Me.BLabelVysledokOznam2.Name = "BLabelVysledokOznam2"
        Me.BLabelVysledokOznam2.Size = New System.Drawing.Size(581, 33)
        Me.BLabelVysledokOznam2.TabIndex = 12
        '
        'BLabelVysledokKontroly5
        '
        Me.BLabelVysledokKontroly5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabelVysledokKontroly5.Location = New System.Drawing.Point(521, 211)
        Me.BLabelVysledokKontroly5.Name = "BLabelVysledokKontroly5"
        Me.BLabelVysledokKontroly5.Size = New System.Drawing.Size(77, 23)
        Me.BLabelVysledokKontroly5.TabIndex = 11
        Me.BLabelVysledokKontroly5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'BLabelVysledokOznam1
        '
        Me.BLabelVysledokOznam1.ForeColor = System.Drawing.Color.Red
        Me.BLabelVysledokOznam1.Location = New System.Drawing.Point(40, 50)
        Me.BLabelVysledokOznam1.Name = "BLabelVysledokOznam1"
        Me.BLabelVysledokOznam1.Size = New System.Drawing.Size(581, 33)
        Me.BLabelVysledokOznam1.TabIndex = 10
        '
        'BLabel6
        '
        Me.BLabel6.Location = New System.Drawing.Point(37, 129)
        Me.BLabel6.Name = "BLabel6"
        Me.BLabel6.Size = New System.Drawing.Size(349, 23)
        Me.BLabel6.TabIndex = 9
        Me.BLabel6.Text = "3./ Kontrola ovládača pre import z VFP"
        '
        'BLabelVysledokKontroly4
        '
        Me.BLabelVysledokKontroly4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabelVysledokKontroly4.Location = New System.Drawing.Point(521, 165)
        Me.BLabelVysledokKontroly4.Name = "BLabelVysledokKontroly4"
        Me.BLabelVysledokKontroly4.Size = New System.Drawing.Size(77, 23)
        Me.BLabelVysledokKontroly4.TabIndex = 8
        Me.BLabelVysledokKontroly4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'BLabelVysledokKontroly3
        '
        Me.BLabelVysledokKontroly3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabelVysledokKontroly3.Location = New System.Drawing.Point(521, 119)
        Me.BLabelVysledokKontroly3.Name = "BLabelVysledokKontroly3"
        Me.BLabelVysledokKontroly3.Size = New System.Drawing.Size(77, 23)
        Me.BLabelVysledokKontroly3.TabIndex = 7
        Me.BLabelVysledokKontroly3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'BLabelVysledokKontroly2
        '
        Me.BLabelVysledokKontroly2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabelVysledokKontroly2.Location = New System.Drawing.Point(521, 73)
        Me.BLabelVysledokKontroly2.Name = "BLabelVysledokKontroly2"
        Me.BLabelVysledokKontroly2.Size = New System.Drawing.Size(77, 23)
        Me.BLabelVysledokKontroly2.TabIndex = 6
        Me.BLabelVysledokKontroly2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'BLabelVysledokKontroly1
        '
        Me.BLabelVysledokKontroly1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabelVysledokKontroly1.Location = New System.Drawing.Point(521, 27)
        Me.BLabelVysledokKontroly1.Name = "BLabelVysledokKontroly1"
        Me.BLabelVysledokKontroly1.Size = New System.Drawing.Size(77, 23)
        Me.BLabelVysledokKontroly1.TabIndex = 5
        Me.BLabelVysledokKontroly1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'BLabel5
        '
        Me.BLabel5.Location = New System.Drawing.Point(37, 221)
        Me.BLabel5.Name = "BLabel5"
        Me.BLabel5.Size = New System.Drawing.Size(349, 23)
        Me.BLabel5.TabIndex = 4
        Me.BLabel5.Text = "5./ Kontrola importu minulého roku 2015"
        '
        'BLabel4
        '
        Me.BLabel4.Location = New System.Drawing.Point(37, 175)
        Me.BLabel4.Name = "BLabel4"
        Me.BLabel4.Size = New System.Drawing.Size(349, 23)
        Me.BLabel4.TabIndex = 3
        Me.BLabel4.Text = "4./ Kontrola impotu aktuálneho roku 2016"
        '
        'BLabel3
        '
        Me.BLabel3.Location = New System.Drawing.Point(37, 83)
        Me.BLabel3.Name = "BLabel3"
        Me.BLabel3.Size = New System.Drawing.Size(349, 23)
        Me.BLabel3.TabIndex = 2
        Me.BLabel3.Text = "2./ Kontrola prípavy údajov na import v starej PAM"
        '
        'BLabel2
        '
        Me.BLabel2.Location = New System.Drawing.Point(37, 37)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Size = New System.Drawing.Size(412, 23)
        Me.BLabel2.TabIndex = 1
        Me.BLabel2.Text = "1./ Kontrola nainštalovanej verzie starej PAM (je potrebná verzia min. 4.48.822)"
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(14, 12)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(413, 22)
        Me.BLabel1.TabIndex = 0
        Me.BLabel1.Text = "Kontrola prechodu na novú platformu PAM (.NET) pozostáva z 5 krokov :"
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.FinishText = "Prechod na novú platformu PAM (.NET) bol úspešne dokončený."
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = "Pre dokončenie sprievodcu stlačte tlačidlo Dokončiť"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(457, 290)
        Me.CompletionWizardPage1.Text = "Dokončenie sprievodcu"
        '
        'BCheckEditNezobrazovat
        '
        Me.BCheckEditNezobrazovat.EnterIndex = 0
        Me.BCheckEditNezobrazovat.EnterStop = False
        Me.BCheckEditNezobrazovat.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNezobrazovat.Location = New System.Drawing.Point(168, 195)
        Me.BCheckEditNezobrazovat.Name = "BCheckEditNezobrazovat"
        Me.BCheckEditNezobrazovat.Properties.Caption = "Nezobrazovať sprievodcu pri ďalšom prihlásení"
        Me.BCheckEditNezobrazovat.Size = New System.Drawing.Size(286, 19)
        Me.BCheckEditNezobrazovat.TabIndex = 0
        '
        'PAMWizardForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 423)
        Me.Controls.Add(Me.WizardControl1)
        Me.Name = "PAMWizardForm"
        Me.Text = "Sprievodca prechodu na novú platformu PAM (.NET)"
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WelcomeWizardPage1.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        CType(Me.BCheckEditNezobrazovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelVysledokKontroly4 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelVysledokKontroly3 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelVysledokKontroly2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelVysledokKontroly1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel5 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel4 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel3 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelVysledokOznam5 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelVysledokOznam4 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelVysledokOznam3 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelVysledokOznam2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelVysledokKontroly5 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelVysledokOznam1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel6 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BCheckEditNezobrazovat As ObneDor.Fw.Win.bCheckEdit
End Class
