Namespace EcoSun.Win.Vtz
Partial Class EditPlynove
    Inherits EditZariadenieBase

End Class
End Namespace
