''' <summary>
''' Declares the uPanelGridOoppKarta class, with no members in this file.
''' </summary>
Public Class uPanelGridOoppKarta

End Class
