Namespace EcoSun.Win.Fenrevel
Partial Class EditWebObchod
    Inherits Fw.Win._frmEditDetail

End Class
End Namespace
