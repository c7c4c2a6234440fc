Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
