' s17 g002x: the member 002's shop sale window (EditShopPredaj.12, the check that a returned coupon is not used twice on one
' receipt) reads: the line's serial number(s) as text, from the line's serial-number collection (tPol.VyrobneCisla).

Partial Public Class tParagonPol

    ''' <summary>
    ''' The codes of this line's serial numbers, joined by ", " ("" when none). A coupon line has one.
    ''' </summary>
    Public ReadOnly Property VyrobneCislo As String
        Get
            Return String.Join(", ", VyrobneCisla.Cast(Of tVyrobneCislo)().Select(Function(v) v.Kod))
        End Get
    End Property

End Class
