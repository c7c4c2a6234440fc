Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
''' <summary>
'''  Panel so zoznamom osôb a ich školení.
''' </summary>
Public Class uPanelGridSkolenaOsoba : Inherits Fw.Win.uPanelGrid

    ''' <summary>
    ''' Only builds the designer layout; grid behaviour comes from uPanelGrid.
    ''' </summary>
    Public Sub New()

        ' Volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po InitializeComponent().

    End Sub

End Class
End Namespace
