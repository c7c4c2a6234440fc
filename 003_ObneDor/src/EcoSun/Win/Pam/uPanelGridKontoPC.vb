' Declares uPanelGridKontoPC as a grid panel adding nothing beyond uPanelGrid.
Namespace EcoSun.Win.Pam
Public Class uPanelGridKontoPC
    Inherits ObneDor.Fw.Win.uPanelGrid
End Class
End Namespace
