' Declares a public class with no members, state or behavior.
Namespace EcoSun.Win.Vtz
Public Class TechParamTlakoveVTZ


End Class
End Namespace
