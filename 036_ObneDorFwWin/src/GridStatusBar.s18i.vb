''' <summary>
''' s18i: the name 002's GridVzajomnyZapocet designer gives the grid panels' status-bar choice (uPanelGrid.GridStatusBar,
''' the values of Moznosti), as GridStatusBar.s11g003.vb does for others: the bar with the grid's row count shown.
''' </summary>
Public NotInheritable Class bStatusBar
    Public Enum eGridStavovyRiadok
        PocetradkovGridu = Moznosti.Zobrazit
    End Enum
End Class
