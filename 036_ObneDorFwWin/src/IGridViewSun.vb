''' <summary>
''' Requires implementers to expose a settable GridViewMoveHistory through the MoveHistory property.
''' </summary>
Public Interface IGridViewSun
    Property MoveHistory As GridViewMoveHistory
End Interface
