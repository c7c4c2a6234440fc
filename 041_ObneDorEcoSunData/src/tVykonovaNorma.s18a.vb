' s18a: written from its callers (002 EditUkolovyListokRallevik finds the norm of a scanned slip by operation code and
' sequence number; EditUkolovyListok(Nortevik) show it as a lookup column): the norm's sequence number, which the
' class keeps as iPoradieRiadku (its field is _poradoveCislo).
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Partial Public Class tVykonovaNorma
    <PersistentAlias("iPoradieRiadku")>
    <DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "PoradoveCislo", "P.č.")>
    Public ReadOnly Property PoradoveCislo As Decimal
        Get
            Return iPoradieRiadku
        End Get
    End Property
End Class
