Namespace EcoSun.Win.Vtz
Partial Class EditPoziarnaNadrzV3
    Inherits Vtz.EditZariadenieBase

End Class
End Namespace
