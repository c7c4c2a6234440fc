Partial Public Class MenuMain
    Inherits UserControl

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'MenuMain
        '
        Me.Name = "MenuMain"
        Me.ResumeLayout(False)

    End Sub
End Class
