Partial Class bXtraUserControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bXtraUserControl))
        Me.SuspendLayout()
        '
        'bXtraUserControl
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "bXtraUserControl"
        Me.ResumeLayout(False)

    End Sub
End Class
