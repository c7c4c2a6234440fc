Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2022
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
