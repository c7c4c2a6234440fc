Namespace EcoSun.Win.Vtz
Partial Class EditZdvihacie
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

End Class
End Namespace
