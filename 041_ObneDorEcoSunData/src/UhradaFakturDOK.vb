Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class UhradaFakturDOK
    Inherits FwObject
End Class
