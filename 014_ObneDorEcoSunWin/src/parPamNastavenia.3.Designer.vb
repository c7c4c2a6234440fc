Imports ObneDor.Fw.Win
Partial Class parPamNastavenia
    Inherits ObneDor.EcoSun.Win._parEcoSun

End Class
