''' <summary>
''' Mutable record of public fields only: seven Decimal amounts, an eTpoh value and one Guid key,
''' without methods.
''' </summary>
Public Class PolSumObj
    Public SumPrijem As Decimal
    Public SumVydaj As Decimal
    Public SumDodane As Decimal
    Public SumDodaneKorekcia As Decimal
    Public SumDodanePociatocnyStav As Decimal
    Public SumPotrebneDodat As Decimal
    Public SumVolne As Decimal
    Public Tpoh As eTpoh
    Public KartaOid As Guid
End Class
