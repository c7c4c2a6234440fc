Namespace EcoSun.Win.Fenrevel
Partial Class EditCD
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

End Class
End Namespace
