Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' s15g002o: the status-bar kind a designer sets on uPanelGrid.GridStatusBar (an Integer; other designers set 0 for none).
    ''' </summary>
    Public Enum uPanelGridStatusBar
        Ziadny = 0
    End Enum
End Namespace
