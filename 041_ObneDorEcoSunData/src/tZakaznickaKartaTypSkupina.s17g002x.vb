' s17 g002x: the member 002's shop sale window (SelneRix EditShopPredaj, the customer-card discounts by goods group) calls.
Partial Public Class tZakaznickaKartaTypSkupina

    ''' <summary>
    ''' True when this row of the card type is for the given goods group: the row holds its group as a bare Guid
    ''' (SkupinaOid), as tDokladFS's customer-card evaluation compares it. Nothing -> False.
    ''' </summary>
    Public Function ObsahujeSkupinu(ByVal pSkupina As tKartaSkupina) As Boolean
        Return pSkupina IsNot Nothing AndAlso SkupinaOid = pSkupina.Oid
    End Function

End Class
