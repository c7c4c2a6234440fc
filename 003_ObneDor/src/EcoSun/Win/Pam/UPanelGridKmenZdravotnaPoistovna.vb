Namespace EcoSun.Win.Pam
''' <summary>
''' Health insurance company grid; all behaviour comes from uPanelGrid.
''' </summary>
Public Class uPanelGridKmenZdravotnaPoistovna
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
End Namespace
