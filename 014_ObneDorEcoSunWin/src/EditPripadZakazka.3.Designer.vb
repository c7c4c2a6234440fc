Imports ObneDor.Fw.Win

Partial Class EditPripadZakazka
    Inherits ObneDor.EcoSun.Win.EditPripadBase

End Class
