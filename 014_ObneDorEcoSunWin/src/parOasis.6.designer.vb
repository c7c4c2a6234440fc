Imports ObneDor.Fw.Win

Partial Class parOasis
    Inherits _parEcoSun

End Class
