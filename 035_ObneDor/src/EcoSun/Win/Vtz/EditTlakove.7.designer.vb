Namespace EcoSun.Win.Vtz
Partial Class EditTlakove
    Inherits EditZariadenieBase

End Class
End Namespace
