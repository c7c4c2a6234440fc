' Declares an empty public class with no fields, properties or methods.
Namespace EcoSun.Win.Vtz
Public Class TechParamElektrickeVTZ

End Class
End Namespace
