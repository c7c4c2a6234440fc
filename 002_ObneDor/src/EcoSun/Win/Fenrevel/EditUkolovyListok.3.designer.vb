Namespace EcoSun.Win.Fenrevel
Partial Class EditUkolovyListok
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
