Namespace EcoSun.Win.Vtz
''' <summary>
''' Adds nothing to uPanelGrid; all behaviour comes from the base class.
''' </summary>
Public Class uPanelGridTechnickeParametreV3

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
End Namespace
