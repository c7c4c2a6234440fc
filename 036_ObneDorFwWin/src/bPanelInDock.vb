''' <summary>
''' A panel of the framework that is shown inside a dock panel (uWordPrevAncestor).
''' </summary>
Public Class bPanelInDock
    Inherits bPanelData
End Class
