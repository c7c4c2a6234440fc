Partial Class MenuCRM
    Inherits ObneDor.Fw.Win.MenuMain

    Friend WithEvents BarCrmAgendyHotelDochadzka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyVycislenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyZamestnanci As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyRozvrhSmien As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemUstrednaCRM As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCrmAgendyHistoriaHovorov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyHistoriaSMS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemRozpracovane As DevExpress.XtraBars.BarSubItem

    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonDokladyFaktury As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonDokladyObjednavky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportCRM As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmNastroje As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSystemImportDODOD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem33 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelPouzivatelia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelZariadenia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelPripady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSystemImportExcelSpisyKlienti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSystemImportExcelSpisyProtistrany As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonImportHelios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmRychleVolby As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCrmRychleNovaUloha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmRychleNovyProjekt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmRychleNovaOrganizacia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmRychleNovaSprava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmRychleNovaPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmRychleNovyVykazPrace As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents BarCrmCiselniky As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCrmCisKategorieOrganizacii As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmCisKategoriePripadov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMenuCrm As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerMdi As ObneDor.Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItemXLS2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemRozsirSchval As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemDefSchvalovani As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class
