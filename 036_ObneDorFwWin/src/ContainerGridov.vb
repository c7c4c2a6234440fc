''' <summary>
''' Adds no members of its own and only gives bPanelData another type name.
''' </summary>
Public Class ContainerGridov
    Inherits bPanelData
End Class
