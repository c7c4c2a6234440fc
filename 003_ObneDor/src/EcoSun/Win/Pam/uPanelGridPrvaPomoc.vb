' Declares a public class that has no members, base type or behavior.
Namespace EcoSun.Win.Pam
Public Class uPanelGridPrvaPomoc

End Class
End Namespace
