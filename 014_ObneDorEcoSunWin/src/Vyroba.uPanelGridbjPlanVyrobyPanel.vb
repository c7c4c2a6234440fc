''' <summary>
''' Declares an empty class that adds no members, fields or behaviour.
''' </summary>
Public Class uPanelGridbjPlanVyrobyPanel

End Class
