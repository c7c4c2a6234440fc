Namespace EcoSun.Win.Pam
Partial Class EditRZDPrijmy2026
    Inherits Fw.Win._frmEditDetail

End Class
End Namespace
