''' <summary>
''' Builds the designer layout, then enables double buffering to reduce flicker when repainting.
''' </summary>
Public Class uPanelListItem

    Public Sub New()
        InitializeComponent()
        Me.DoubleBuffered = True
    End Sub
End Class
