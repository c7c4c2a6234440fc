Namespace EcoSun.Web
    Partial Public Class NastaveniaWeb
        ' True while the user's settings file has not been saved yet: the skin and font are the defaults.
        Public ReadOnly Property JeDefaultHodnota As Boolean
            Get
                Return String.IsNullOrEmpty(Subor) OrElse Not System.IO.File.Exists(Subor)
            End Get
        End Property
    End Class
End Namespace
