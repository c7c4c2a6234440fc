Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Class EditElektricke
    Inherits EcoSun.Win.EditZariadenieBase

End Class
End Namespace
