' Declares a public class in this namespace that has no members, fields or methods.
Namespace EcoSun.Win.Vtz
Public Class subFormOdstranenieNedostatkov

End Class

End Namespace
