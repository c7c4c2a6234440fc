Partial Class parFENREVELModuly
    Inherits ObneDor.EcoSun.Win._parEcoSun

End Class
