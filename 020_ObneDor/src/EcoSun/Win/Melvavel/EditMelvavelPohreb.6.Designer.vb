Namespace EcoSun.Win.Melvavel
Partial Class EditMelvavelPohreb
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
