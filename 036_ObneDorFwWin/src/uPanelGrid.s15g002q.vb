Partial Public Class uPanelGrid
    ''' <summary>The grid panels' status-bar choice (GridStatusBar, the values of Moznosti) as 002 EditRozvoz's designer names it: the bar with the active row shown.</summary>
    Public Enum StatusBar
        AktivnyRiadok = Moznosti.Zobrazit
    End Enum
End Class
