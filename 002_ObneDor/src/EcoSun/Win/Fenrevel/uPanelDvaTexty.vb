' Declares the class uPanelDvaTexty, which defines no members of its own here.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelDvaTexty

End Class
End Namespace
