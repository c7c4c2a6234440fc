''' <summary>
''' g003: more names 003's designer files (Pam windows) give the grid panels' status-bar choice (uPanelGrid.GridStatusBar,
''' the values of Moznosti), as GridStatusBar.S9m012.vb does for 012's: no bar (GridRegistracneListyZP/SP
''' ShowGridStatusBar.NoIndication, GridSocPoistovna/GridVypocitaneMzdoveUdaje eGridStatusBar.miNone), the bar with the
''' row count shown (GridSOLLATRA PanelStatusBar.ppTotalRowsCount, GridSocPoistovna BarslueEnum.plne_combo,
''' GridPotvrdeniePreRZD uPanelGrid.GridStatusBarEnum.ComboRiadkov_PocetZaznamov), the default
''' (GridZamesZdravotPostih enumPanelData.normal).
''' </summary>
Public Enum ShowGridStatusBar
    NoIndication = Moznosti.Skryt
End Enum

Public Enum eGridStatusBar
    miNone = Moznosti.Skryt
    ' g002e: 002's GridEfakturyPrijate (the standard bar), GridParameterSkupina ("has none")
    Standard = Moznosti.Predvolene
    NEMA = Moznosti.Skryt
    ' s14g002k: 002's GridRozvozy (the bar with the row count) and EditRozvozy (no bar)
    Riadky = Moznosti.Zobrazit
    Hidden = Moznosti.Skryt
End Enum

Public Enum PanelStatusBar
    ppTotalRowsCount = Moznosti.Zobrazit
End Enum

Public Enum BarslueEnum
    plne_combo = Moznosti.Zobrazit
End Enum

Public Enum enumPanelData
    normal = Moznosti.Predvolene
End Enum

Partial Public Class uPanelGrid
    Public Enum GridStatusBarEnum
        ComboRiadkov_PocetZaznamov = Moznosti.Zobrazit
    End Enum
End Class
