Namespace EcoSun.Win.Pam
Partial Class EditSocPoistovnaOdvody
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
