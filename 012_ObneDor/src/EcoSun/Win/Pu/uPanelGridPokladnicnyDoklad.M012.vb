' m012: DajInfoOPokladniach, which the panel's "cash desk state" button and Alt+F3 call (1, or 2 for an item-level
' statement) and no file of the first commit holds: the cash desks' overview window (FormPokladnaPrehlady) for the
' cash desk chosen in the panel's picker, as uPanelGridHlavnaKniha's DajInfoHlavnaKniha opens its overview.
Namespace EcoSun.Win.Pu

    Partial Public Class uPanelGridPokladnicnyDoklad

        Private Sub DajInfoOPokladniach(ByVal lco As Integer)
            Dim lform As New FormPokladnaPrehlady(Me.oAplikaciaWin)
            Dim pokladna As Guid = Guid.Empty
            If VyberPokladni IsNot Nothing AndAlso Not VyberPokladni.EmptyKey Then pokladna = CType(VyberPokladni.VybranyKluc, Guid)
            lform.UkazPrehladyKarty(lco, pokladna, "Pokladna")
            lform.ShowDialog()
            lform.Dispose()
        End Sub

    End Class

End Namespace
