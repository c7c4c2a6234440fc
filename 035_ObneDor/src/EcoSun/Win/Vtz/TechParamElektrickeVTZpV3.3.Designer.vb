Namespace EcoSun.Win.Vtz
Partial Class TechParamElektrickeVTZpV3
    Inherits ObneDor.Fw.Win.bPanelData

End Class
End Namespace
