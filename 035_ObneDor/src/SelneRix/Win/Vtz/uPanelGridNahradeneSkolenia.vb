Namespace SelneRix.Win.Vtz
''' <summary>
''' Its designer only creates the component container, unlike the other panels.
''' </summary>
Public Class uPanelGridNahradeneSkolenia
    Inherits Fw.Win.uPanelGrid

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
End Class
End Namespace
