Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2022
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
