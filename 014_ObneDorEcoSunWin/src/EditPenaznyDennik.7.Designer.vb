Partial Class EditPenaznyDennik
    Inherits EditPenaznyDennikBase

End Class
