Namespace EcoSun.Win.Fenrevel
Partial Class EditPDFV
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

End Class
End Namespace
