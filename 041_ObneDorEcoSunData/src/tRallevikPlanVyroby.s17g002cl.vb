''' <summary>s17g002cl: the plan row's update step that 002's uPanelGridRallevikPlanVyroby runs (one card, or all in bulk).</summary>
Partial Public Class tRallevikPlanVyroby

    ''' <summary>
    ''' Reads the card's stocks again and recomputes the row's demand, for the normal plan or for the
    ''' marked plan (oznacene). With ajPolotovary a product then recomputes its semi-finished parts too,
    ''' since a part reads its product's demand (the bulk update walks all rows in priority order itself).
    ''' </summary>
    Public Sub AktualizujAktualnuKartu(ByVal ajPolotovary As Boolean, ByVal oznacene As Boolean)
        AktualizujStavy()
        PrepocitajPotrebu(oznacene)
        If ajPolotovary AndAlso Charakter = eCharakter.Vyrobok Then
            For Each polotovar As tRallevikPlanVyroby In Polotovary
                polotovar.AktualizujAktualnuKartu(True, oznacene)
            Next polotovar
        End If
    End Sub

End Class
