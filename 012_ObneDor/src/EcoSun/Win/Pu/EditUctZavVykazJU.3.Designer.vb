Namespace EcoSun.Win.Pu
Partial Class EditUctZavVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
