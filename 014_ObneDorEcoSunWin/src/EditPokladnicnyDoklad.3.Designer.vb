Imports ObneDor.Fw.Win

Partial Class EditPokladnicnyDoklad
    Inherits EditPokladnicnyDokladBase

End Class
