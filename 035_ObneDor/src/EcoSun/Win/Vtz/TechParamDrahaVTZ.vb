' Declares one public class that has no fields, properties or methods.
Namespace EcoSun.Win.Vtz
Public Class TechParamDrahaVTZ

End Class
End Namespace
