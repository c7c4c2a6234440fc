Namespace EcoSun.Win.Fenrevel
Partial Class EditPolOVPFD
    Inherits EditPol

End Class
End Namespace
