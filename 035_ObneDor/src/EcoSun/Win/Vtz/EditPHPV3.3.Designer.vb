Namespace EcoSun.Win.Vtz
    Partial Class EditPHPV3
        Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    End Class
End Namespace
