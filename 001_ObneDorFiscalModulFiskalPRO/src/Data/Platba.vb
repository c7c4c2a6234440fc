Namespace Data
    ''' <summary>
    ''' One payment of a receipt: income or refund, the way it was paid, and the amount.
    ''' </summary>
    Public Class Platba
        Public ReadOnly Property TypPlatby As TypPlatby
        Public ReadOnly Property SposobPlatby As SposobPlatby
        Public ReadOnly Property Suma As Decimal

        Public Sub New(aTypPlatby As TypPlatby, aSposobPlatby As SposobPlatby, aSuma As Decimal)
            _TypPlatby = aTypPlatby
            _SposobPlatby = aSposobPlatby
            _Suma = aSuma
        End Sub
    End Class
End Namespace
