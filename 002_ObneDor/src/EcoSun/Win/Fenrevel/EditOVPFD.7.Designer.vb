Namespace EcoSun.Win.Fenrevel
Partial Class EditOVPFD
    Inherits EditDokladExterny

End Class
End Namespace
