Namespace EcoSun.Win.Fenrevel
Partial Class EditShopPredajTouch
    Inherits EditShopPredaj

End Class
End Namespace
