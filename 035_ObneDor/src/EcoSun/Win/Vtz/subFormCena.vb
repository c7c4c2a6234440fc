' Declares the public class subFormCena with an empty body.
Namespace EcoSun.Win.Vtz
Public Class subFormCena
End Class
End Namespace
