' Holds an empty class body that adds no members of its own.
Namespace EcoSun.Win.Pam
Public Class uPanelGridStravovaniePolozky

End Class
End Namespace
