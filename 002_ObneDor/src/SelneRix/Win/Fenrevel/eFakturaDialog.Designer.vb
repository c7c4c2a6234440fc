Namespace EcoSun.Win.Fenrevel
Partial Class eFakturaDialog
    Inherits ObneDor.Fw.Win.bXtraForm

End Class
End Namespace
