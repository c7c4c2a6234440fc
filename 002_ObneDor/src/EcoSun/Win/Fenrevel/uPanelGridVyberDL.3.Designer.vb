Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridVyberDL


    Inherits ObneDor.Fw.Win.uPanelGrid

End Class
End Namespace
