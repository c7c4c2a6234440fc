Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2024
    Inherits Fw.Win._frmEditDetail

End Class
End Namespace
