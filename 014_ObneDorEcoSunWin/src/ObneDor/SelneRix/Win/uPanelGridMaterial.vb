' Grid panel built on uPanelGridRok whose constructor turns editing off by setting ZakazEdit after
' the designer components are initialised.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
Public Class uPanelGridMaterial : Inherits uPanelGridRok

    Public Sub New()
        ' Volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po InitializeComponent().
        ZakazEdit = True
    End Sub

    Private Sub uPanelGridmaterial_PredEditFormCreate(ByVal EDP As EditDetailParametre) Handles Me.PredEditFormCreate

    End Sub
End Class
End Namespace
