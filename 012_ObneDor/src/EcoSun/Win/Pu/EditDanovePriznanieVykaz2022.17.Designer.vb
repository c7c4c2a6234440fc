Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2022
    Inherits Fw.Win._frmEditDetail

End Class
End Namespace
