Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Grid of the items of a batch dispatch (the "Polozky" child list of GridExpediciaSarze and EditExpediciaSarze), in
    ''' no part of the first commit. Its callers set only uPanelGrid's own switches and bind it as a child, so it is the
    ''' plain grid panel under its own name.
    ''' </summary>
    Public Class uPanelGridExpediciaSarzePol
        Inherits ObneDor.Fw.Win.uPanelGrid
    End Class
End Namespace
