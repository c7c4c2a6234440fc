Partial Class MenuPAM
    Inherits ObneDor.Fw.Win.MenuMain

    Friend WithEvents BarButtonItem30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamTlac As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPamVystupy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamCisleniky As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPamPlanovacieKalendare As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamMzdovePolozky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamHS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamRodinneStavy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamNarodnosti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamStatnePrislusnosti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamPracovneFunkcie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamZdravPoistovne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDanovyUrad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamSocPoistovne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamSOLLATRA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamDDS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamVeritelia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamOdboroveZvazy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamSadzbyDane As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamDruhyZrazok As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem5 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPriemPrePPU As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDochadzka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamImportDefUcto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMenuPAM As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerMdi As ObneDor.Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents WorkspaceManager1 As DevExpress.Utils.WorkspaceManager
    Friend WithEvents BarPamImportELDP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPAMDochadzka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPAMZakazka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamOdmenyObdobie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPAMOsvedcenia As DevExpress.XtraBars.BarButtonItem
End Class
