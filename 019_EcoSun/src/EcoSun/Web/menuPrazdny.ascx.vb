' Adds no entries of its own, so only the base defaults appear.
Namespace EcoSun.Web
Public Class menuPrazdny
    Inherits menuDefault
    Sub New(ByVal EditMod As Boolean)
        MyBase.New(EditMod)
    End Sub
    Public Overrides Sub PridajPolozkyMenu()

    End Sub


End Class
End Namespace
