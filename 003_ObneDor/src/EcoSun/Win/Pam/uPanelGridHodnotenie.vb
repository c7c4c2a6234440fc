' Declares a grid panel type that adds nothing to its uPanelGrid base.
Namespace EcoSun.Win.Pam
Public Class uPanelGridHodnotenie
    Inherits ObneDor.Fw.Win.uPanelGrid
End Class
End Namespace
