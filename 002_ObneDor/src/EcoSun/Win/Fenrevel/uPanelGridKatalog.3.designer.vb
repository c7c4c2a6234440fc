Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json
Imports ObneDor.Fw

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKatalog
    Inherits ObneDor.Fw.Win.uPanelGrid

End Class
End Namespace
