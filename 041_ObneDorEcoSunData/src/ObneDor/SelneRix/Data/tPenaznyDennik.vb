Imports ObneDor.EcoSun.Data
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Base
Imports ObneDor.Fw.Data
Namespace Global.ObneDor.EcoSun.Data

Partial Public Class tPenaznyDennik
    Inherits XpoSelneRixRocna
    Implements iPolSaldo

End Class
End Namespace
