<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmServisnaPrehliadka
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmServisnaPrehliadka))
        Me.picServisnaPrehliadka = New System.Windows.Forms.PictureBox()
        Me.cmdZatvorit = New System.Windows.Forms.Button()
        Me.lblNadpis = New System.Windows.Forms.Label()
        Me.lblZostava = New System.Windows.Forms.Label()
        Me.lblPlan = New System.Windows.Forms.Label()
        Me.lblServis = New System.Windows.Forms.Label()
        Me.cmdOdblokovat = New System.Windows.Forms.Button()
        Me.txtOdblokovat = New System.Windows.Forms.TextBox()
        CType(Me.picServisnaPrehliadka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picServisnaPrehliadka
        '
        Me.picServisnaPrehliadka.Image = Global.ObneDor.FiscalModul.My.Resources.Resources.ServisnaPrehliadka
        Me.picServisnaPrehliadka.Location = New System.Drawing.Point(12, 12)
        Me.picServisnaPrehliadka.Name = "picServisnaPrehliadka"
        Me.picServisnaPrehliadka.Size = New System.Drawing.Size(64, 64)
        Me.picServisnaPrehliadka.TabIndex = 0
        Me.picServisnaPrehliadka.TabStop = False
        '
        'cmdZatvorit
        '
        Me.cmdZatvorit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdZatvorit.Location = New System.Drawing.Point(457, 125)
        Me.cmdZatvorit.Name = "cmdZatvorit"
        Me.cmdZatvorit.Size = New System.Drawing.Size(75, 23)
        Me.cmdZatvorit.TabIndex = 0
        Me.cmdZatvorit.Text = "Zatvoriť"
        Me.cmdZatvorit.UseVisualStyleBackColor = True
        '
        'lblNadpis
        '
        Me.lblNadpis.AutoSize = True
        Me.lblNadpis.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNadpis.Location = New System.Drawing.Point(82, 12)
        Me.lblNadpis.Name = "lblNadpis"
        Me.lblNadpis.Size = New System.Drawing.Size(455, 22)
        Me.lblNadpis.TabIndex = 2
        Me.lblNadpis.Text = "Fiškálna tlačiareň si vyžaduje plánovanú kontrolu!"
        '
        'lblZostava
        '
        Me.lblZostava.AutoSize = True
        Me.lblZostava.Location = New System.Drawing.Point(83, 79)
        Me.lblZostava.Name = "lblZostava"
        Me.lblZostava.Size = New System.Drawing.Size(181, 13)
        Me.lblZostava.TabIndex = 3
        Me.lblZostava.Text = "Počet dní do zablokovania tlače: {0}"
        '
        'lblPlan
        '
        Me.lblPlan.AutoSize = True
        Me.lblPlan.Location = New System.Drawing.Point(82, 63)
        Me.lblPlan.Name = "lblPlan"
        Me.lblPlan.Size = New System.Drawing.Size(156, 13)
        Me.lblPlan.TabIndex = 4
        Me.lblPlan.Text = "Termín plánovanej kontroly: {0}"
        '
        'lblServis
        '
        Me.lblServis.AutoSize = True
        Me.lblServis.Location = New System.Drawing.Point(83, 95)
        Me.lblServis.Name = "lblServis"
        Me.lblServis.Size = New System.Drawing.Size(141, 13)
        Me.lblServis.TabIndex = 5
        Me.lblServis.Text = "Volajte servisnú organizáciu."
        '
        'cmdOdblokovat
        '
        Me.cmdOdblokovat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOdblokovat.Location = New System.Drawing.Point(376, 125)
        Me.cmdOdblokovat.Name = "cmdOdblokovat"
        Me.cmdOdblokovat.Size = New System.Drawing.Size(75, 23)
        Me.cmdOdblokovat.TabIndex = 2
        Me.cmdOdblokovat.TabStop = False
        Me.cmdOdblokovat.Text = "Odblokovať"
        Me.cmdOdblokovat.UseVisualStyleBackColor = True
        Me.cmdOdblokovat.Visible = False
        '
        'txtOdblokovat
        '
        Me.txtOdblokovat.Location = New System.Drawing.Point(270, 127)
        Me.txtOdblokovat.Name = "txtOdblokovat"
        Me.txtOdblokovat.Size = New System.Drawing.Size(100, 20)
        Me.txtOdblokovat.TabIndex = 1
        Me.txtOdblokovat.TabStop = False
        Me.txtOdblokovat.Visible = False
        '
        'frmServisnaPrehliadka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 156)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtOdblokovat)
        Me.Controls.Add(Me.cmdOdblokovat)
        Me.Controls.Add(Me.lblServis)
        Me.Controls.Add(Me.lblPlan)
        Me.Controls.Add(Me.lblZostava)
        Me.Controls.Add(Me.lblNadpis)
        Me.Controls.Add(Me.cmdZatvorit)
        Me.Controls.Add(Me.picServisnaPrehliadka)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmServisnaPrehliadka"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Plánovaná kontrola"
        CType(Me.picServisnaPrehliadka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picServisnaPrehliadka As System.Windows.Forms.PictureBox
    Friend WithEvents cmdZatvorit As System.Windows.Forms.Button
    Friend WithEvents lblNadpis As System.Windows.Forms.Label
    Friend WithEvents lblZostava As System.Windows.Forms.Label
    Friend WithEvents lblPlan As System.Windows.Forms.Label
    Friend WithEvents lblServis As System.Windows.Forms.Label
    Friend WithEvents cmdOdblokovat As System.Windows.Forms.Button
    Friend WithEvents txtOdblokovat As System.Windows.Forms.TextBox
End Class
