Imports ObneDor.Fw.Win

Partial Class parPeriferiaDorraTix
    Inherits _parEcoSun

End Class
