' Declares an empty public class inside the namespace, with no members or behavior.
Namespace EcoSun.Win.Pam
Public Class subFormZdravPoistovnaOdvody
End Class
End Namespace
