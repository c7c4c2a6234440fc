Namespace EcoSun.Win.Fenrevel
Partial Class EditPolCP
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditPol

End Class
End Namespace
