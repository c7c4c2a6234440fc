Namespace EcoSun.Win.Vtz
Partial Class EditPrehliadka
    Inherits ObneDor.Fw.Win._frmEditDetail
End Class
End Namespace
