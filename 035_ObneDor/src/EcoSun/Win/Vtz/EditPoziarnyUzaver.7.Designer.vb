Namespace EcoSun.Win.Vtz
Partial Class EditPoziarnyUzaver
    Inherits EditZariadenieBase

End Class
End Namespace
