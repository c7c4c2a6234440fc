Namespace EcoSun.Win.Vtz
Partial Class EditTlakove
    Inherits Win.Vtz.EditZariadenieBase

End Class
End Namespace
