Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
