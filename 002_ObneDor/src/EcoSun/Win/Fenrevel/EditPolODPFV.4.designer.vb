Namespace EcoSun.Win.Fenrevel
Partial Class EditPolODPFV
    Inherits EditPol

End Class
End Namespace
