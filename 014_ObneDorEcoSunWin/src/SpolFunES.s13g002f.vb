Imports ObneDor.EcoSun.Data

''' <summary>
''' s13g002f: asked by 002's EditPE (before saving a receipt) and EditDoklad (Tormero receipts) for each line.
''' </summary>
Partial Public Module SpolFunES
    ''' <summary>
    ''' True when the line's card has sale prices that follow its purchase price by markup: some of the eight price levels
    ''' is set (GlobalOasis.PrirazkaCeny1..8) to Nákupná_cena or Nákupná_cena_s_ON, the levels tPolFS.ZmenPredajneCenyNaKarte
    ''' recalculates on saving. False for a line without a card.
    ''' </summary>
    Public Function ZmenitCenuPodlaPrirazky(polozka As tPolFS) As Boolean
        If polozka?.SkladKarta Is Nothing Then Return False
        Dim nastavenia = CType(polozka.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        For i As Integer = 1 To 8
            Dim hladina As Integer = CType(nastavenia.GetMemberValue($"PrirazkaCeny{i}"), Integer)
            If hladina = eCenoveHladiny.Nákupná_cena OrElse hladina = eCenoveHladiny.Nákupná_cena_s_ON Then Return True
        Next
        Return False
    End Function
End Module
