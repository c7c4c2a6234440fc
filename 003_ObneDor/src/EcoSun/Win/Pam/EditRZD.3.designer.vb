Namespace EcoSun.Win.Pam
Partial Class EditRZD
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
