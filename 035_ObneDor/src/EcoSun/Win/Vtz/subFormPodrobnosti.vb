' Declares a class that adds no members to Fw.Win.bPanelData, so it inherits all its behavior
' unchanged.
Namespace EcoSun.Win.Vtz
Public Class subFormPodrobnosti
    Inherits Fw.Win.bPanelData

End Class
End Namespace
