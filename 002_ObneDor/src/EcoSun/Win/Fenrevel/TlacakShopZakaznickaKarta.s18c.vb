' s18c: written from its callers, TlacakShopZakaznickaKarta.Tlac and .ChcemPridatVlastne, which compare the print tree
' row's ParentIndex with it: the key of the customer-card group row (11) of the shop's print tree, as
' TlacakObjektShop.NaplnZoznam lays it out (its report row 201 hangs under 11).
Namespace EcoSun.Win.Fenrevel
    Public Enum ii_R As Integer
        shopZakaznickaKarta = 11
    End Enum
End Namespace
