Partial Class parCrmXapi
    Inherits ObneDor.EcoSun.Win._parEcoSun

End Class
