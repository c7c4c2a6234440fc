Partial Class parPeriferiaDorraTix
    Inherits ObneDor.EcoSun.Win._parEcoSun

End Class
