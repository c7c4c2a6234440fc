''' <summary>
''' Declares uPanelGridDennyPlan with no members, fields or handlers of its own.
''' </summary>
Public Class uPanelGridDennyPlan

End Class
