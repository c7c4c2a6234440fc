Namespace EcoSun.Win.Pu
Partial Class EditPokladna
    Inherits ObneDor.Fw.Win._frmEditDetail


End Class
End Namespace
