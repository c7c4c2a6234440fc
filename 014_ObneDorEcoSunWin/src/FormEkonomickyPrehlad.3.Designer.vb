Partial Class FormEkonomickyPrehlad
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
