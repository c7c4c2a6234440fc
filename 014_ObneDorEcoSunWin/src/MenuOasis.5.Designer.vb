Partial Class MenuOasis
    Inherits Fw.Win.MenuMain

End Class
