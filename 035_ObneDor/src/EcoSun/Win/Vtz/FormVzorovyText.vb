' Declares a public class with no members of its own.
Namespace EcoSun.Win.Vtz
Public Class FormVzorovyText

End Class
End Namespace
