Namespace EcoSun.Win.Fenrevel
Public Class uPanelDvaGridyVpKomponenty
    Inherits Fw.Win.bXtraUserControl
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Must follow InitializeComponent, which creates UPanelGridKomponenty; before that it is
        ' Nothing.
        UPanelGridKomponenty.NaVyrobnomPrikaze = True

    End Sub

End Class
End Namespace
