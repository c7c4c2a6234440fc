' Declares the GridPracPomerNaHS class with no members of its own here.
Namespace EcoSun.Win.Pam
Public Class GridPracPomerNaHS

End Class
End Namespace
