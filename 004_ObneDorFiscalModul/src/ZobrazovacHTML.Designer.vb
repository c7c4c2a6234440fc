<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZobrazovacHTML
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
        Me.WebBrowserHTML = New System.Windows.Forms.WebBrowser()
        Me.cmdZatvorit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'WebBrowserHTML
        '
        Me.WebBrowserHTML.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowserHTML.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowserHTML.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserHTML.Name = "WebBrowserHTML"
        Me.WebBrowserHTML.Size = New System.Drawing.Size(625, 472)
        Me.WebBrowserHTML.TabIndex = 1
        '
        'cmdZatvorit
        '
        Me.cmdZatvorit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZatvorit.Location = New System.Drawing.Point(538, 484)
        Me.cmdZatvorit.Name = "cmdZatvorit"
        Me.cmdZatvorit.Size = New System.Drawing.Size(75, 23)
        Me.cmdZatvorit.TabIndex = 0
        Me.cmdZatvorit.Text = "Zatvoriť"
        Me.cmdZatvorit.UseVisualStyleBackColor = True
        '
        'ZobrazovacHTML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdZatvorit
        Me.ClientSize = New System.Drawing.Size(625, 519)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdZatvorit)
        Me.Controls.Add(Me.WebBrowserHTML)
        Me.MinimumSize = New System.Drawing.Size(200, 100)
        Me.Name = "ZobrazovacHTML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zobrazenie dokladu"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowserHTML As System.Windows.Forms.WebBrowser
    Friend WithEvents cmdZatvorit As System.Windows.Forms.Button
End Class
