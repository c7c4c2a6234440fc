' Declares an empty public class with no members, so it adds no behavior of its own.
Namespace EcoSun.Win.Pam
Public Class uPanelGridKvartalneOdmeny

End Class
End Namespace
