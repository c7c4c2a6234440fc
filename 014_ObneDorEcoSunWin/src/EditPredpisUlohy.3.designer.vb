Partial Class EditPredpisUlohy
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
