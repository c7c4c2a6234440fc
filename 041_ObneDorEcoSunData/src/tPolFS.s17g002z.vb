' s17 g002z: the member 002's TlacakKarta (EcoSun TlacakKarta.2, the BRILETOR receipt/issue record) reads on a stock line:
' the inventory increase. This version books an inventory surplus as a negative issue on an internal issue document
' (RozdielovyInvDokladHelper: Vydaj = the negative difference), so the increase is that amount turned positive.

Partial Public Class tPolFS

    ''' <summary>
    ''' Inventory increase of the line: -Vydaj for a negative issue on an internal issue document (tDokladVI), else 0.
    ''' </summary>
    Public ReadOnly Property FInventarZvys As Decimal
        Get
            If TypeOf DokladFS Is tDokladVI AndAlso Vydaj < 0 Then Return -Vydaj
            Return 0
        End Get
    End Property

End Class
