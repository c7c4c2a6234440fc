Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraBars


Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPol
    Inherits ObneDor.Fw.Win.uPanelGrid

    Friend WithEvents BarButtonIndZlavaNaPoloz As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonZrusAllZlavyPolozky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonTovarOdberZlava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonMnozstevnaZlava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVyrobneCisla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarFunkcie As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItemImportPoloziek As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemImportVE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportPE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportVI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportPI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportINV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportODPFV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportOVPFD As DevExpress.XtraBars.BarButtonItem
End Class

End Namespace
