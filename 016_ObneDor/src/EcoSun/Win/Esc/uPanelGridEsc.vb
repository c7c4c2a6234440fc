Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Esc
    ' The Esc windows' designers declare these list panels, which the first commit does not hold; their callers use only
    ' what the framework's list panel does (InitAsParent, InitAsChildPanel, InitAsChildEdit, EditForm, ZakazEdit).

    ''' <summary>Travel orders (GridSluzobnaCesta's parent panel, the print tree's panel type).</summary>
    Public Class UPanelGridSluzobnaCesta
        Inherits uPanelGrid
    End Class

    ''' <summary>Trip settlement rows of a travel order (tPrikazSC.CestaVyuctovanie).</summary>
    Public Class uPanelGridVyuctovanie
        Inherits uPanelGrid
    End Class

    ''' <summary>Route legs of a travel order (tPrikazSC.SluzobnaCesta).</summary>
    Public Class uPanelGridTrasa
        Inherits uPanelGrid
    End Class

    ''' <summary>Drivers (GridVodicESC's parent panel).</summary>
    Public Class uPanelGridVodici
        Inherits uPanelGrid
    End Class

    ''' <summary>Other vehicle costs (GridOstNaklVozidla).</summary>
    Public Class uPanelGridOstNaklVozidla
        Inherits uPanelGrid
    End Class
End Namespace
