Namespace EcoSun.Win.Vtz
Partial Class EditDraha
    Inherits EditZariadenieBase

End Class
End Namespace
