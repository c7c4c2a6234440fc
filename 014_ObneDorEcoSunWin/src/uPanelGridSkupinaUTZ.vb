''' <summary>
''' Declares the class with no members, base type or behavior.
''' </summary>
Public Class uPanelGridSkupinaUTZ
End Class
