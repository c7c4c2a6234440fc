Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelSobas
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
