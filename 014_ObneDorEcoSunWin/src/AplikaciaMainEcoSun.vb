''' <summary>
''' Application main class that adds nothing to the inherited ObneDor.Fw.Win.AplikaciaMain.
''' </summary>
Public Class AplikaciaMainEcoSun
    Inherits ObneDor.Fw.Win.AplikaciaMain

End Class
