' s15 g003h: the names 003's GridRocneZD designer gives a panel's status-bar choice (uPanelGrid.GridBar.Ziadna: no bar)
' and its layout's look (bLayoutControl.Vzhlad.Zakladny, set to Visibility: the layout shown as always).
Partial Public Class uPanelGrid
    Public Enum GridBar
        Ziadna = Moznosti.Skryt
    End Enum
End Class

Partial Public Class bLayoutControl
    Public Enum Vzhlad
        Zakladny = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Enum
End Class
