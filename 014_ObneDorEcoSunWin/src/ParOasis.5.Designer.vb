Partial Class parOasis
    Inherits ObneDor.EcoSun.Win._parEcoSun


End Class
