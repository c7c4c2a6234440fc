Imports DevExpress.Xpo

Partial Public Class DefinicieSumRadkaDet
    Inherits XPCustomObject

End Class
