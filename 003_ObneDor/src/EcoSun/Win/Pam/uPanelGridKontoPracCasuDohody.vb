' Declares the uPanelGridKontoPracCasuDohody class in EcoSun.Win.Pam without adding any members.
Namespace EcoSun.Win.Pam
Public Class uPanelGridKontoPracCasuDohody

End Class
End Namespace
