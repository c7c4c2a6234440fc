''' <summary>
''' Row order of an object, kept as a Decimal that allows fractional positions.
''' </summary>
Public Interface iPoradie
    Property iPoradieRiadku() As Decimal
End Interface
