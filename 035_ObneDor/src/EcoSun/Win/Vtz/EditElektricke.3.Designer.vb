Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Class EditElektricke
    Inherits EcoSun.Win.Vtz.EditZariadenieBase

End Class
End Namespace
