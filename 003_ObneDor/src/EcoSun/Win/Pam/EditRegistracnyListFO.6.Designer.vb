Namespace EcoSun.Win.Pam
Partial Class EditRegistracnyListFO
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
