' g002: the name 002's windows and exports read and set an item's row order by (p.PoradieRiadku, OrderBy(Function(x)
' x.PoradieRiadku)); the row order is iPoradieRiadku (stored and reported under "PoradieRiadku").
Imports DevExpress.Xpo

Partial Public MustInherit Class tPol

    <NonPersistent()>
    Public Property PoradieRiadku() As Decimal
        Get
            Return iPoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            iPoradieRiadku = value
        End Set
    End Property

End Class
