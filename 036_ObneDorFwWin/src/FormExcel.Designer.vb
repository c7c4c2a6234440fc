<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormExcel
    Inherits bXtraForm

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
        Me.XtraTabControlHarky = New DevExpress.XtraTab.XtraTabControl()
        Me.SuspendLayout()
        '
        'XtraTabControlHarky
        '
        Me.XtraTabControlHarky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControlHarky.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        Me.XtraTabControlHarky.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControlHarky.Name = "XtraTabControlHarky"
        Me.XtraTabControlHarky.Size = New System.Drawing.Size(900, 560)
        Me.XtraTabControlHarky.TabIndex = 0
        '
        'FormExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.XtraTabControlHarky)
        Me.Name = "FormExcel"
        Me.Text = "Excel"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControlHarky As DevExpress.XtraTab.XtraTabControl
End Class
