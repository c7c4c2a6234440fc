Partial Class EditVycisleniePravo
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
