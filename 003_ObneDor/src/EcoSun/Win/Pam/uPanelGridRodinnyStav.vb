Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
''' <summary>
''' Panel: Rodinny stav
''' </summary>
Public Class uPanelGridRodinnyStav

    ''' <summary>
    ''' InitializeComponent only adjusts options of the bars and grid inherited from uPanelGrid.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

    End Sub
End Class
End Namespace
