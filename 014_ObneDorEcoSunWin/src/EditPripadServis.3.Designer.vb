Partial Class EditPripadServis
    Inherits EditPripadBase

End Class
