Namespace EcoSun.Win.Pu
Partial Class EditAgendaPenaznyDennik
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
