Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Class EditPHP
    Inherits EditZariadenieBase

End Class
End Namespace
