Namespace EcoSun.Win.Pu
Partial Class EditDmvVykazDetail
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
