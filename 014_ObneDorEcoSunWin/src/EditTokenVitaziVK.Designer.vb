<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTokenVitaziVK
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTokenVitaziVK))
        Me.clbcZoznam = New ObneDor.Fw.Win.bCheckedListBoxControl()
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        CType(Me.clbcZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'clbcZoznam
        '
        Me.clbcZoznam.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clbcZoznam.Location = New System.Drawing.Point(12, 12)
        Me.clbcZoznam.Name = "clbcZoznam"
        Me.clbcZoznam.Size = New System.Drawing.Size(330, 204)
        Me.clbcZoznam.TabIndex = 0
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.Location = New System.Drawing.Point(148, 222)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(113, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = resources.GetString("cmdOK.Text")
        '
        'cmdZrusit
        '
        Me.cmdZrusit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.Image = CType(resources.GetObject("cmdZrusit.Image"), System.Drawing.Image)
        Me.cmdZrusit.Location = New System.Drawing.Point(267, 222)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.Size = New System.Drawing.Size(75, 23)
        Me.cmdZrusit.TabIndex = 2
        Me.cmdZrusit.Text = resources.GetString("cmdZrusit.Text")
        '
        'EditTokenVitaziVK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdZrusit
        Me.ClientSize = New System.Drawing.Size(354, 257)
        Me.Controls.Add(Me.cmdZrusit)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.clbcZoznam)
        Me.Name = "EditTokenVitaziVK"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.clbcZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents clbcZoznam As ObneDor.Fw.Win.bCheckedListBoxControl
    Friend WithEvents cmdOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton
End Class
