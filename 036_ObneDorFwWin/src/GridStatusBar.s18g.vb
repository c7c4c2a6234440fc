''' <summary>
''' s18g: the name 002's GridKartaKomis designer gives the grid panel's status-bar choice (uPanelGrid.GridStatusBar, the
''' values of Moznosti), as GridStatusBar.s12g002e.vb does for other 002 designers: "Ano" (yes), the bar shown.
''' </summary>
Public Enum bSubvisibleVoslacType
    Ano = Moznosti.Zobrazit
End Enum
