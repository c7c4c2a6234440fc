Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Grid of a card's variants (the "Varianty" child list of the stock card grids, GridVyberKartaVariant's picker), in
    ''' no part of the first commit. Its callers set only uPanelGrid's own switches (view only, no new/edit) and its
    ''' data source, so the panel is the plain grid panel under its own name (layouts keyed by DC_Postfix "VAR").
    ''' </summary>
    Public Class uPanelGridKartaVariant
        Inherits ObneDor.Fw.Win.uPanelGrid
    End Class
End Namespace
