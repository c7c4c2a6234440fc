''' <summary>
''' s17g002cl: the name 002's EditCennik designer gives the grid panels' status-bar choice (uPanelGrid.GridStatusBar, the
''' values of Moznosti): the bar with the sums shown.
''' </summary>
Public Enum GridStatusBarMod
    Suma = Moznosti.Zobrazit
End Enum
