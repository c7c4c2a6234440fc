' Declares an empty public panel class with no members of its own.
Namespace EcoSun.Win.Pam
Public Class uPanelGridRodinnyPrislusnici

End Class
End Namespace
