''' <summary>
''' Splash form; in 64-bit processes its title label gets " (x64)" appended.
''' </summary>
Public Class frmSplash
    Public Sub New()
        InitializeComponent()
        If Environment.Is64BitProcess Then Me.LabelNadpis.Text &= " (x64)"
    End Sub
End Class
