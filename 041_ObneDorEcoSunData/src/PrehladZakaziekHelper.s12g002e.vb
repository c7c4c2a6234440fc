' g002e: the name 002's overview windows call (GridPorovnanieZakProd, uPanelGridPorovnanieZakProd,
' uPanelGridPrehladSumareZakaziek, uPanelGridPrehladSumareFifoWelbenex) for the overview rebuild.
Partial Public Class PrehladZakaziekHelper
    ''' <summary>
    ''' Rebuilds the per-year card/order summaries (tSumarKartaZakazkaRok: received, issued and worked pieces), only for
    ''' the current year when lLenZaPoslednyRok; commits them. It is the step GenerujPorovnanie runs first ("the same
    ''' one-year choice drives both the overview rebuild and the comparison", uPanelGridPorovnanieZakProd).
    ''' </summary>
    Public Sub GenerujPrehladyZakaziek(lLenZaPoslednyRok As Boolean, Optional lShowProgressBar As Boolean = True)
        VypocitajOpracovaneKusy(lLenZaPoslednyRok, lShowProgressBar)
    End Sub
End Class
