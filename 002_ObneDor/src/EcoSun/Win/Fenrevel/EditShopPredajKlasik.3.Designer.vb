Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredajKlasik
    Inherits EditShopPredaj

End Class
End Namespace
