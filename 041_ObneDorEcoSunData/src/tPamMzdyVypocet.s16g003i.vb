Imports DevExpress.Xpo

' s16 g003i: another version's key columns that 003's ExportToXMLPam compares (the employment's key).
Partial Public Class tPamMzdyVypocet
    <NonPersistent>
    Public ReadOnly Property FK_PracovnyPomer As Guid
        Get
            Return If(PracPomer Is Nothing, Guid.Empty, PracPomer.Oid)
        End Get
    End Property
End Class

Partial Public Class tPamPracovnyPomer
    <NonPersistent>
    Public ReadOnly Property PK_PracovnyPomer As Guid
        Get
            Return Oid
        End Get
    End Property
End Class
