' Declares the uPanelGridNemoc class in EcoSun.Win.Pam without adding any members.
Namespace EcoSun.Win.Pam
Public Class uPanelGridNemoc

End Class
End Namespace
