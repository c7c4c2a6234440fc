Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Partial Public Class AppLog
    Inherits XPCustomObject
End Class
