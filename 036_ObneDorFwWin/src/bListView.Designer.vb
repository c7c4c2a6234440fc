Partial Class bListView

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'bListView
        '
        Me.MultiSelect = False
        Me.ResumeLayout(False)

    End Sub

End Class
