' Declares the uPanelDvaGridyParametre class, which has no members in this declaration.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelDvaGridyParametre

End Class
End Namespace
