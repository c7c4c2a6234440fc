''' <summary>
''' The heading gets " (x64)" appended when running as a 64-bit process.
''' </summary>
Public Class frmSplash

    ''' <summary>
    ''' Kontruktor formy
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Dodajte všetky inicializácie po volaní InitializeComponent().
        If Environment.Is64BitProcess Then LabelNadpis.Text &= " (x64)"
    End Sub
End Class
