''' <summary>s16g002u: names of the other data version that 002's EditPol (EditPol.2) compares Tpoh with.</summary>
Partial Public MustInherit Class tDokladFenrevelShop

    ''' <summary>
    ''' Document kinds of the other data version, compared with Tpoh (eTpoh): a sent order and a sent external
    ''' order as stock documents (their items may carry a purchase selection), and a receipt with invoice (its
    ''' items get no default unit). This version has no such kinds, so the values lie beyond eTpoh's and match
    ''' no document.
    ''' </summary>
    Public Enum eTpohDoklad
        Sklad_OdoslanaObj = 1182
        Sklad_OdoslanaExOCO = 1183
        Sklad_PrijemF = 1184
    End Enum

End Class
