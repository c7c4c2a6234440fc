Imports ObneDor.Fw.Win

Partial Class EditVozidlo
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
