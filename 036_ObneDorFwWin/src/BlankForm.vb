''' <summary>
''' Declares the class, with no members defined in this part.
''' </summary>
Public Class BlankForm
End Class
