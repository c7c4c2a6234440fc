' Registers three panels as children of one grid, then gives PanelVycislenieDPH references to
' PanelZlavy and PanelZlavyCelkomP; SkryZlavy hides those same two panels.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelDphZlavy

    Public Sub SkryZlavy()
        PanelZlavy.Visible = False
        PanelZlavyCelkomP.Visible = False
    End Sub


    Public Sub InitAsGridChild(ByVal panel As Fw.Win.uPanelGrid)

        ' inicializacia ako child v mriezke
        PanelVycislenieDPH.InitAsGridChild(panel)
        PanelZlavy.InitAsGridChild(panel)
        PanelZlavyCelkomP.InitAsGridChild(panel)

        ' These links are set only after all three panels have joined the grid.
        PanelVycislenieDPH.PanelZlavy = PanelZlavy
        PanelVycislenieDPH.PanelZlavyCelkomP = PanelZlavyCelkomP

    End Sub


End Class
End Namespace
