''' <summary>
''' g002e: more names 002's designer files give the grid panels' status-bar choice (uPanelGrid.GridStatusBar, the values of
''' Moznosti), as GridStatusBar.s11g003.vb does for 003's: no bar (GridExpediciaSarze TypeGridStatusBar.None, GridSarzePrehlad
''' GridStatusBarTyp.Nie), the bar shown (GridDelenie enumGridStatusBar.Zobrazit, GridRegPokladnica
''' eGridStatusBarTextZoznam.rozsahOznacenychPoloziek - the range of marked rows, GridParameterPolozka eBarAction.anzFooter),
''' the default (GridSkladovePozicieDoklad StatusBar.Default).
''' </summary>
Public Enum TypeGridStatusBar
    None = Moznosti.Skryt
End Enum

Public Enum GridStatusBarTyp
    Nie = Moznosti.Skryt
End Enum

Public Enum enumGridStatusBar
    Zobrazit = Moznosti.Zobrazit
    ' s13g002f: 002's GridOVPFD designer names the shown bar so
    [Select] = Moznosti.Zobrazit
End Enum

Public Enum eGridStatusBarTextZoznam
    rozsahOznacenychPoloziek = Moznosti.Zobrazit
End Enum

Public Enum eBarAction
    anzFooter = Moznosti.Zobrazit
End Enum

Public Enum StatusBar
    [Default] = Moznosti.Predvolene
End Enum
