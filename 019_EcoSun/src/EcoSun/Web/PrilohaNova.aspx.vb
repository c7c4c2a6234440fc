Namespace EcoSun.Web
Partial Public Class DetailPrilohaNova
    Inherits bAspPageDetail

End Class
End Namespace
