Partial Public Class MenuPAM
    Inherits Fw.Win.MenuMain

    Friend WithEvents BarNadpisPAM As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarPAMVstupy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPAMZamestnanci As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPAMVstupyMzdove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPAMPracovnePomery As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamOdchylky As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPamOdchylkyOsobCislo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamOdchylkyKodOdchylky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamImportOdchylokCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamNepritomnosti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamUctovanie As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemDefZauct As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemHB As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPamBankoveUcty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamParametreHB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamPrikazyHB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemRegistracneListyFO As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPamRegistracneListySP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamRegistracneListyZP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamRocneZD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemCasoveParametrePAM As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPamParametreZamestnanca As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamParametrePracPomeru As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamParametreOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamSpracovanie As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemSpracovanieMiezd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVypocetMiezd As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemObnovDisplayPanel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVypocitaneMzdy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrikHB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVypocetOznameniSP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVypocetVykazovSP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVypocetVykazovZP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem5 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItemUctovnaDavka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamUzavierka As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem14 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem32 As DevExpress.XtraBars.BarButtonItem
End Class
