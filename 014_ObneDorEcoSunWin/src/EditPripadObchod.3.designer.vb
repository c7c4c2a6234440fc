Partial Class EditPripadObchod
    Inherits EditPripadBase

End Class
