''' <summary>
''' m012: the grid panels' status-bar choice (036 uPanelGrid.GridStatusBar: 1 shown, -1 hidden, 0 as the panel's mode
''' decides; 036 Moznosti) under the name 012's GridKontrolnyVykazDefinicia designer gives it: Ziadna = no bar.
''' </summary>
Public Enum eGridStatusBarTyp
    Ziadna = -1
End Enum
