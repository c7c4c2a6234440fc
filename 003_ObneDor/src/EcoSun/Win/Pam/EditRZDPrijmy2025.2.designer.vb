Namespace EcoSun.Win.Pam
Partial Class EditRZDPrijmy2025
    Inherits ObneDor.fw.win._frmEditDetail

End Class
End Namespace
