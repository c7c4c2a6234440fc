Namespace SelneRix.Win.Vtz
''' <summary>
''' Grid panel with no behaviour beyond the base grid.
''' </summary>
Public Class uPanelGridNahradenePrehliadky
    Inherits Fw.Win.uPanelGrid

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
End Class
End Namespace
