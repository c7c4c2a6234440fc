' Declares a public class with no members, fields or methods.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelVykazOvereniaFMD

End Class
End Namespace
