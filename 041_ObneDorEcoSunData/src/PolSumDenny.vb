''' <summary>
''' Holds one Decimal total paired with a Guid key, without logic.
''' </summary>
Public Class PolSumDenny
    Public SumVydaj As Decimal
    Public KartaOid As Guid
End Class
