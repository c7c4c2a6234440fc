<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormScannerOnline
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
        Me.listBox1 = New System.Windows.Forms.ListBox()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'listBox1
        '
        Me.listBox1.FormattingEnabled = True
        Me.listBox1.Location = New System.Drawing.Point(16, 38)
        Me.listBox1.Name = "listBox1"
        Me.listBox1.Size = New System.Drawing.Size(203, 290)
        Me.listBox1.TabIndex = 1
        Me.listBox1.TabStop = False
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(63, 12)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(156, 20)
        Me.TextEdit1.TabIndex = 4
        Me.TextEdit1.TabStop = False
        '
        'BLabel1
        '
        Me.BLabel1.AutoSize = True
        Me.BLabel1.Location = New System.Drawing.Point(13, 13)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(39, 13)
        Me.BLabel1.TabIndex = 5
        Me.BLabel1.Text = "Scanuj"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(225, 38)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(203, 290)
        Me.ListBox2.TabIndex = 6
        Me.ListBox2.TabStop = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(353, 8)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 7
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.Text = "Vycisti"
        '
        'FormScannerOnline
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(432, 332)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.BLabel1)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.listBox1)
        Me.KeyPreview = True
        Me.Name = "FormScannerOnline"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents listBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
