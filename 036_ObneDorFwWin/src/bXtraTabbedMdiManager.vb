''' <summary>
''' The tabbed MDI manager of the older main window (bMDI): each MDI child gets a tab page; settings of the tab
''' strip are kept as set.
''' </summary>
Public Class bXtraTabbedMdiManager
    Inherits DevExpress.XtraTabbedMdi.XtraTabbedMdiManager

    Public Property ClosePageButtonShowMode As DevExpress.XtraTab.ClosePageButtonShowMode
End Class
