Namespace EcoSun.Win.Pu
Partial Class EditDmvVykaz
    Inherits Fw.Win._frmEditDetail

End Class
End Namespace
