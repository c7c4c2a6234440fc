' Declares an empty public class in this namespace, with no members or behavior.
Namespace EcoSun.Win.Vtz
Public Class TechParamTlakoveVTZpV3

End Class
End Namespace
