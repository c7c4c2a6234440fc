Partial Class bMDIMain
    Inherits bXtraForm


    Public WithEvents BarMenuSYSTEM As DevExpress.XtraBars.Bar
    Friend WithEvents BarNadpisSYSTEM As DevExpress.XtraBars.BarStaticItem
    Public WithEvents BarSYSTEMOkna As DevExpress.XtraBars.BarMdiChildrenListItem
    Public WithEvents BarSYSTEMSystemKoniec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSYSTEMSystemOAplikacii As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSYSTEMSystemSystemoveInformacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSYSTEMSystemVzdialenaPomoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BackgroundWorkerAktualizacia As System.ComponentModel.BackgroundWorker
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl

    Public WithEvents BarManagerMdi As bBarManager
    Public WithEvents BarStatus As DevExpress.XtraBars.Bar
    Public WithEvents BarStaticItemUzivatel As DevExpress.XtraBars.BarStaticItem
    Public WithEvents BarStaticItemVerziaCaption As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItemDatabase As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarSYSTEMSystemKonverzia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSYSTEMSystemUzivatelia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSYSTEMSystemNastavenieAplikacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSYSTEMSystemDbFunkcie As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSYSTEMSystemOptimalizaciaRychlosti As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarSYSTEMVyvojar As DevExpress.XtraBars.BarSubItem
    Public WithEvents BarSYSTEMVyvojarOknoVyvojara As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarSYSTEMSystemKontrolaAktualizacie As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarSYSTEMSystemHistoriaZmien As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonItemExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSYSTEMSystemSpravaDP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHistoriaZmienZaznamov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSYSTEMSystemPrirucka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenuStripSilentMode As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemKoniec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemOtvoritHlavneOkno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSkrytHlavneOkno As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents NotifyIconSilentMode As System.Windows.Forms.NotifyIcon
    Friend WithEvents BarButtonItemSQLMonitor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadnaVlastnika As DevExpress.XtraBars.BarButtonItem
End Class
