Namespace EcoSun.Win.Fenrevel
Partial Class EditKartaSkupina
    Inherits ObneDor.Fw.Win._frmEditDetail


End Class
End Namespace
