Imports DevExpress.Xpo

Partial Public Class DefinicieSumRadkaHead
    Inherits XPCustomObject

End Class
