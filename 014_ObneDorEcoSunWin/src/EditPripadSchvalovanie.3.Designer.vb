Partial Class EditPripadSchvalovanie
    Inherits ObneDor.EcoSun.Win.EditPripadBase

End Class
