Partial Class EditDph
    Inherits ObneDor.Fw.Win._frmEditDetail


End Class
