' m012: DajInfoOPokladniach, which the panel's "cash desk state" button and Alt+F3 call (1, or 2 for an item-level
' statement) and no file of the first commit holds: the agendas' overview window (FormPokladnaPrehlady, "Stav agend
' po mesiacoch" under the JU licence) for the agenda chosen in the panel's picker and the journal it was opened from
' (OdkialAgenda), as uPanelGridHlavnaKniha's DajInfoHlavnaKniha opens its overview.
Namespace EcoSun.Win.Pu

    Partial Public Class uPanelGridPenaznyDennikDoklad

        Private Sub DajInfoOPokladniach(ByVal lco As Integer)
            Dim lform As New FormPokladnaPrehlady(Me.oAplikaciaWin)
            Dim agenda As Guid = Guid.Empty
            If VyberAgenda IsNot Nothing AndAlso Not VyberAgenda.EmptyKey Then agenda = CType(VyberAgenda.VybranyKluc, Guid)
            lform.UkazPrehladyKarty(lco, agenda, OdkialAgenda)
            lform.ShowDialog()
            lform.Dispose()
        End Sub

    End Class

End Namespace
