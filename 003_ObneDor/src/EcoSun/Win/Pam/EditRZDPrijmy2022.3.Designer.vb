Namespace EcoSun.Win.Pam
Partial Class EditRZDPrijmy2022
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
