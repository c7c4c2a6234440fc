Namespace EcoSun.Win.Pam
Partial Class EditRZD2018
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
