Namespace EcoSun.Win.Fenrevel
    Partial Class EditPDFD
        Inherits EditDokladExterny

    End Class
End Namespace
