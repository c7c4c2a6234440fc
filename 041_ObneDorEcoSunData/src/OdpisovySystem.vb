Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class OdpisovySystem
    Inherits FwObject


End Class
