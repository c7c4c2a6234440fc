' Declares a class that adds no members and relies entirely on its inherited base panel.
Namespace EcoSun.Win.Vtz
Public Class subFormPripojeneZariadenia
    Inherits ObneDor.Fw.Win.bPanelData
End Class
End Namespace
