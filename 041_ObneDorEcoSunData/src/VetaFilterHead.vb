Imports DevExpress.Xpo

Partial Public Class VetaFilterHead
    Inherits XPCustomObject

End Class
