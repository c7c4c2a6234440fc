Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Partial Class EditPenaznyDennik : Inherits EditPenaznyDennikBase

End Class
