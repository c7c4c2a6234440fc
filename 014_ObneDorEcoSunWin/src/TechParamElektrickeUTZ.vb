''' <summary>
''' Declares a public class that holds no fields, properties or methods.
''' </summary>
Public Class TechParamElektrickeUTZ

End Class
