Imports DevExpress.Xpo

' s15 g003g: the deduction's row order (iPoradieRiadku) under the name 003's ExportToFDFPam sorts and reads it by
' (Order By x.PoradieRiadku in an XPQuery), a persistent alias as tVykazSocialnaPoistovna's Mesiac/Rok.
Partial Public Class tPamZrazky
    <PersistentAlias("iPoradieRiadku")>
    Public ReadOnly Property PoradieRiadku As Decimal
        Get
            Return iPoradieRiadku
        End Get
    End Property
End Class
