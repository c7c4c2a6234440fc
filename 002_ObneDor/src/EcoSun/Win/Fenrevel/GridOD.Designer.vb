Namespace EcoSun.Win.Fenrevel
Partial Class GridOD

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'GridOD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(744, 505)
        Me.Name = "GridOD"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
