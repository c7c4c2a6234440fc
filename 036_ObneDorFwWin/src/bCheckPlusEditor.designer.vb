Partial Class bCheckPlusEditor
    Inherits bXtraUserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        ' 
        ' bCheckPlusEditor
        ' 
        Me.Name = "bCheckPlusEditor"
        Me.ResumeLayout(False)
    End Sub
End Class
