Imports DevExpress.Xpo

' s14 g003f: the computed item's employment relation under the name 003's insurers' XML exports read
' (ExportToXMLPam: xpQueryMesVypPolozColl.FindAll(Function(f) f.PracPomer.Oid = pracPomer.Oid ...)).
Partial Public Class tPamMzdyVypocetPolozky
    <PersistentAlias("PracovnyPomer")>
    Public ReadOnly Property PracPomer As tPamPracovnyPomer
        Get
            Return PracovnyPomer
        End Get
    End Property
End Class
