''' <summary>
''' The tabbed MDI manager of the older main window (bMDI): each MDI child gets a tab page; settings of the tab
''' strip are kept as set.
''' </summary>
Public Class bXtraTabbedMdiManager
    Inherits DevExpress.XtraTabbedMdi.XtraTabbedMdiManager

    Public Property ClosePageButtonShowMode As DevExpress.XtraTab.ClosePageButtonShowMode
    ''' <summary>True when everything in the tabs is loaded (as bTabbedView.UzNacitane); the designers set it False.</summary>
    Public Property UzNacitane As Boolean
End Class
