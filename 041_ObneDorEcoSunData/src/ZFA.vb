Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class ZFA
    Inherits XPCustomObject
End Class
