' Declares uPanelGridParImpDochadzky with no members of its own here.
Namespace EcoSun.Win.Pam
Public Class uPanelGridParImpDochadzky

End Class
End Namespace
