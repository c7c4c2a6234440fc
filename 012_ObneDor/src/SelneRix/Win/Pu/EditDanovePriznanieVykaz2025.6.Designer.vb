Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2025
    Inherits Fw.Win._frmEditDetail

#Region " Windows Form Designer generated code "

#End Region

End Class
End Namespace
