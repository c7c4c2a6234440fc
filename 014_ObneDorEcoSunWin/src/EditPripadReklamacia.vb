Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json.Linq
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Partial Public Class EditPripadReklamacia
    Inherits EditPripadBase

End Class
