''' <summary>
''' Declares the class, but this declaration adds no members of its own.
''' </summary>
Public Class uPanelGridHodnotenie

End Class
