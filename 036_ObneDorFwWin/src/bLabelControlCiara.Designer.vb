Partial Class bLabelControlCiara

    ' ========================================================================
    Private Sub InitializeComponent()
        Me.SuspendLayout()

        ' bLabelControlCiara
        Me.Size = New System.Drawing.Size(0, 13)
        Me.ResumeLayout(False)

    End Sub
End Class
