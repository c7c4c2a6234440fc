Imports DevExpress.Xpo

Partial Public Class DefinicieSumRadkaCol
    Inherits XPCustomObject

End Class
