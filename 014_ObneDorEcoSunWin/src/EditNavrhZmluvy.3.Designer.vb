Partial Class EditNavrhZmluvy
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
