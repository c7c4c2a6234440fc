' s14g002l: the other data version's capacity of a variant card (002 EditKartaVariant binds it for Kaktus); a stored
' value edited on the variant.
Partial Public Class tKarta
    ''' <summary>Kapacita variantu.</summary>
    Public Property VariantKapacita As Decimal
End Class
