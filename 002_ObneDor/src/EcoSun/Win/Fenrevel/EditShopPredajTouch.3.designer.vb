Namespace EcoSun.Win.Fenrevel
Partial Class EditShopPredajTouch
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditShopPredaj

End Class
End Namespace
