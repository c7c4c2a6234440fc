Partial Class MenuOasis
    Inherits ObneDor.Fw.Win.MenuMain

End Class
