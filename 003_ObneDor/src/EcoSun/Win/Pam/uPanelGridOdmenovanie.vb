' Declares an empty panel class that adds no behavior here.
Namespace EcoSun.Win.Pam
Public Class uPanelGridOdmenovanie
End Class
End Namespace
